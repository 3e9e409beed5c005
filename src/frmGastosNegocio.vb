''' <summary>
''' Collects business expense amounts for three periods and reduces each period to a single total.
''' Each period has a grid of 43 fixed categories (rows 0 to 42), with the label in column 0 and the
''' amount in column 1, plus six free-form extras, each a text box paired with a numeric up-down.
''' Grid fills the rows on the first Load. CellBeginEdit keeps typed amounts as text so that
''' Validacion can check them. On submit, Validacion must pass before SumaGastos totals each period
''' into intGastos, intGastosAnt and intGastosAntAnt and the form closes. The count 43 is hard-coded
''' in Grid and again in every 0 To 42 loop, so adding a category means changing all of them
''' together.
''' </summary>
Public Class frmGastosNegocio
    ''' <summary>
    ''' Builds each grid by calling Rows.Add and then writing to Rows(n). This only lines up if the
    ''' grid starts with no data rows, so that the nth Add produces index n. A second call would
    ''' overwrite rows 0 to 42 with zeros and append 43 more blank rows, which no loop reads. The
    ''' blnFirst guard in Load prevents that.
    ''' </summary>
    Public Sub Grid()
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(0).Cells(0).Value = "Salarios"
        ' The amount starts as an Integer 0, not text. Until the user edits the cell, SumaGastos
        ' adds this Integer directly. CellBeginEdit swaps it for the String "0" only when editing
        ' begins.
        dgGastoAnt.Rows(0).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(1).Cells(0).Value = "Servicios prestados"
        dgGastoAnt.Rows(1).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(2).Cells(0).Value = "Renta"
        dgGastoAnt.Rows(2).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(3).Cells(0).Value = "Primas de Seguros"
        dgGastoAnt.Rows(3).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(4).Cells(0).Value = "Servicios de telecomunicaciones"
        dgGastoAnt.Rows(4).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(5).Cells(0).Value = "Servicios de internet y televisión"
        dgGastoAnt.Rows(5).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(6).Cells(0).Value = "Servicios combinados"
        dgGastoAnt.Rows(6).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(7).Cells(0).Value = "Anuncios"
        dgGastoAnt.Rows(7).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(8).Cells(0).Value = "Regalías"
        dgGastoAnt.Rows(8).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(9).Cells(0).Value = "Pagos de herramientas virtuales y suscripciones"
        dgGastoAnt.Rows(9).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(10).Cells(0).Value = "Cuotas de colegiación"
        dgGastoAnt.Rows(10).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(11).Cells(0).Value = "Cuotas de mantenimiento de condominio"
        dgGastoAnt.Rows(11).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(12).Cells(0).Value = "Pagos por indemnización judicial o extrajudicial"
        dgGastoAnt.Rows(12).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(13).Cells(0).Value = "Educación continua"
        dgGastoAnt.Rows(13).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(14).Cells(0).Value = "Intereses sobre deudas del negocio"
        dgGastoAnt.Rows(14).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(15).Cells(0).Value = "Contribuciones sobre la propiedad"
        dgGastoAnt.Rows(15).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(16).Cells(0).Value = "Otras contribuciones"
        dgGastoAnt.Rows(16).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(17).Cells(0).Value = "Póliza del CFSE"
        dgGastoAnt.Rows(17).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(18).Cells(0).Value = "IVU pagado"
        dgGastoAnt.Rows(18).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(19).Cells(0).Value = "Depreciación"
        dgGastoAnt.Rows(19).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(20).Cells(0).Value = "Energía Eléctrica"
        dgGastoAnt.Rows(20).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(21).Cells(0).Value = "Agua y alcantarillado"
        dgGastoAnt.Rows(21).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(22).Cells(0).Value = "Planes de salud o accidentes"
        dgGastoAnt.Rows(22).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(23).Cells(0).Value = "Seguro Social Federal"
        dgGastoAnt.Rows(23).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(24).Cells(0).Value = "Seguro de desempleo"
        dgGastoAnt.Rows(24).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(25).Cells(0).Value = "Gastos de automóviles"
        dgGastoAnt.Rows(25).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(26).Cells(0).Value = "Otros gastos de vehículos de motor"
        dgGastoAnt.Rows(26).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(27).Cells(0).Value = "Reparaciones y mantenimiento"
        dgGastoAnt.Rows(27).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(28).Cells(0).Value = "Gastos de viaje"
        dgGastoAnt.Rows(28).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(29).Cells(0).Value = "Comida y Entretenimiento"
        dgGastoAnt.Rows(29).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(30).Cells(0).Value = "Materiales y efectos de oficina"
        dgGastoAnt.Rows(30).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(31).Cells(0).Value = "Materiales utilizados para el negocio"
        dgGastoAnt.Rows(31).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(32).Cells(0).Value = "Sellos, comprobantes y aranceles"
        dgGastoAnt.Rows(32).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(33).Cells(0).Value = "Cargo de envío y franqueo"
        dgGastoAnt.Rows(33).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(34).Cells(0).Value = "Uniformes"
        dgGastoAnt.Rows(34).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(35).Cells(0).Value = "Estacionamiento y peajes"
        dgGastoAnt.Rows(35).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(36).Cells(0).Value = "Gastos de oficina"
        dgGastoAnt.Rows(36).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(37).Cells(0).Value = "Cargos bancarios"
        dgGastoAnt.Rows(37).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(38).Cells(0).Value = "Deudas Incobrables"
        dgGastoAnt.Rows(38).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(39).Cells(0).Value = "Gastos de administración"
        dgGastoAnt.Rows(39).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(40).Cells(0).Value = "Donativos"
        dgGastoAnt.Rows(40).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        dgGastoAnt.Rows(41).Cells(0).Value = "Otros gastos"
        dgGastoAnt.Rows(41).Cells(1).Value = 0
        dgGastoAnt.Rows.Add()
        ' Row 42 is the last category. Validacion and SumaGastos both stop at index 42, so a row
        ' added after this one would be neither checked nor summed.
        dgGastoAnt.Rows(42).Cells(0).Value = "Ganancia/Pérdida en Venta de Activos"
        dgGastoAnt.Rows(42).Cells(1).Value = 0

        ' dgGastoAntAnt receives the same 43 labels in the same order. Only a row's position ties
        ' its amount to a label, and only the label appears in Validacion's message.
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(0).Cells(0).Value = "Salarios"
        dgGastoAntAnt.Rows(0).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(1).Cells(0).Value = "Servicios prestados"
        dgGastoAntAnt.Rows(1).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(2).Cells(0).Value = "Renta"
        dgGastoAntAnt.Rows(2).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(3).Cells(0).Value = "Primas de Seguros"
        dgGastoAntAnt.Rows(3).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(4).Cells(0).Value = "Servicios de telecomunicaciones"
        dgGastoAntAnt.Rows(4).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(5).Cells(0).Value = "Servicios de internet y televisión"
        dgGastoAntAnt.Rows(5).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(6).Cells(0).Value = "Servicios combinados"
        dgGastoAntAnt.Rows(6).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(7).Cells(0).Value = "Anuncios"
        dgGastoAntAnt.Rows(7).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(8).Cells(0).Value = "Regalías"
        dgGastoAntAnt.Rows(8).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(9).Cells(0).Value = "Pagos de herramientas virtuales y suscripciones"
        dgGastoAntAnt.Rows(9).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(10).Cells(0).Value = "Cuotas de colegiación"
        dgGastoAntAnt.Rows(10).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(11).Cells(0).Value = "Cuotas de mantenimiento de condominio"
        dgGastoAntAnt.Rows(11).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(12).Cells(0).Value = "Pagos por indemnización judicial o extrajudicial"
        dgGastoAntAnt.Rows(12).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(13).Cells(0).Value = "Educación continua"
        dgGastoAntAnt.Rows(13).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(14).Cells(0).Value = "Intereses sobre deudas del negocio"
        dgGastoAntAnt.Rows(14).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(15).Cells(0).Value = "Contribuciones sobre la propiedad"
        dgGastoAntAnt.Rows(15).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(16).Cells(0).Value = "Otras contribuciones"
        dgGastoAntAnt.Rows(16).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(17).Cells(0).Value = "Póliza del CFSE"
        dgGastoAntAnt.Rows(17).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(18).Cells(0).Value = "IVU pagado"
        dgGastoAntAnt.Rows(18).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(19).Cells(0).Value = "Depreciación"
        dgGastoAntAnt.Rows(19).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(20).Cells(0).Value = "Energía Eléctrica"
        dgGastoAntAnt.Rows(20).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(21).Cells(0).Value = "Agua y alcantarillado"
        dgGastoAntAnt.Rows(21).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(22).Cells(0).Value = "Planes de salud o accidentes"
        dgGastoAntAnt.Rows(22).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(23).Cells(0).Value = "Seguro Social Federal"
        dgGastoAntAnt.Rows(23).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(24).Cells(0).Value = "Seguro de desempleo"
        dgGastoAntAnt.Rows(24).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(25).Cells(0).Value = "Gastos de automóviles"
        dgGastoAntAnt.Rows(25).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(26).Cells(0).Value = "Otros gastos de vehículos de motor"
        dgGastoAntAnt.Rows(26).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(27).Cells(0).Value = "Reparaciones y mantenimiento"
        dgGastoAntAnt.Rows(27).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(28).Cells(0).Value = "Gastos de viaje"
        dgGastoAntAnt.Rows(28).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(29).Cells(0).Value = "Comida y Entretenimiento"
        dgGastoAntAnt.Rows(29).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(30).Cells(0).Value = "Materiales y efectos de oficina"
        dgGastoAntAnt.Rows(30).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(31).Cells(0).Value = "Materiales utilizados para el negocio"
        dgGastoAntAnt.Rows(31).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(32).Cells(0).Value = "Sellos, comprobantes y aranceles"
        dgGastoAntAnt.Rows(32).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(33).Cells(0).Value = "Cargo de envío y franqueo"
        dgGastoAntAnt.Rows(33).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(34).Cells(0).Value = "Uniformes"
        dgGastoAntAnt.Rows(34).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(35).Cells(0).Value = "Estacionamiento y peajes"
        dgGastoAntAnt.Rows(35).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(36).Cells(0).Value = "Gastos de oficina"
        dgGastoAntAnt.Rows(36).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(37).Cells(0).Value = "Cargos bancarios"
        dgGastoAntAnt.Rows(37).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(38).Cells(0).Value = "Deudas Incobrables"
        dgGastoAntAnt.Rows(38).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(39).Cells(0).Value = "Gastos de administración"
        dgGastoAntAnt.Rows(39).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(40).Cells(0).Value = "Donativos"
        dgGastoAntAnt.Rows(40).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(41).Cells(0).Value = "Otros gastos"
        dgGastoAntAnt.Rows(41).Cells(1).Value = 0
        dgGastoAntAnt.Rows.Add()
        dgGastoAntAnt.Rows(42).Cells(0).Value = "Ganancia/Pérdida en Venta de Activos"
        dgGastoAntAnt.Rows(42).Cells(1).Value = 0

        ' dgGastos receives the list last, but Validacion checks it first. That grid's errors are
        ' therefore reported before those of either other grid.
        dgGastos.Rows.Add()
        dgGastos.Rows(0).Cells(0).Value = "Salarios"
        dgGastos.Rows(0).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(1).Cells(0).Value = "Servicios prestados"
        dgGastos.Rows(1).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(2).Cells(0).Value = "Renta"
        dgGastos.Rows(2).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(3).Cells(0).Value = "Primas de Seguros"
        dgGastos.Rows(3).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(4).Cells(0).Value = "Servicios de telecomunicaciones"
        dgGastos.Rows(4).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(5).Cells(0).Value = "Servicios de internet y televisión"
        dgGastos.Rows(5).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(6).Cells(0).Value = "Servicios combinados"
        dgGastos.Rows(6).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(7).Cells(0).Value = "Anuncios"
        dgGastos.Rows(7).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(8).Cells(0).Value = "Regalías"
        dgGastos.Rows(8).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(9).Cells(0).Value = "Pagos de herramientas virtuales y suscripciones"
        dgGastos.Rows(9).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(10).Cells(0).Value = "Cuotas de colegiación"
        dgGastos.Rows(10).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(11).Cells(0).Value = "Cuotas de mantenimiento de condominio"
        dgGastos.Rows(11).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(12).Cells(0).Value = "Pagos por indemnización judicial o extrajudicial"
        dgGastos.Rows(12).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(13).Cells(0).Value = "Educación continua"
        dgGastos.Rows(13).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(14).Cells(0).Value = "Intereses sobre deudas del negocio"
        dgGastos.Rows(14).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(15).Cells(0).Value = "Contribuciones sobre la propiedad"
        dgGastos.Rows(15).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(16).Cells(0).Value = "Otras contribuciones"
        dgGastos.Rows(16).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(17).Cells(0).Value = "Póliza del CFSE"
        dgGastos.Rows(17).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(18).Cells(0).Value = "IVU pagado"
        dgGastos.Rows(18).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(19).Cells(0).Value = "Depreciación"
        dgGastos.Rows(19).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(20).Cells(0).Value = "Energía Eléctrica"
        dgGastos.Rows(20).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(21).Cells(0).Value = "Agua y alcantarillado"
        dgGastos.Rows(21).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(22).Cells(0).Value = "Planes de salud o accidentes"
        dgGastos.Rows(22).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(23).Cells(0).Value = "Seguro Social Federal"
        dgGastos.Rows(23).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(24).Cells(0).Value = "Seguro de desempleo"
        dgGastos.Rows(24).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(25).Cells(0).Value = "Gastos de automóviles"
        dgGastos.Rows(25).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(26).Cells(0).Value = "Otros gastos de vehículos de motor"
        dgGastos.Rows(26).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(27).Cells(0).Value = "Reparaciones y mantenimiento"
        dgGastos.Rows(27).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(28).Cells(0).Value = "Gastos de viaje"
        dgGastos.Rows(28).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(29).Cells(0).Value = "Comida y Entretenimiento"
        dgGastos.Rows(29).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(30).Cells(0).Value = "Materiales y efectos de oficina"
        dgGastos.Rows(30).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(31).Cells(0).Value = "Materiales utilizados para el negocio"
        dgGastos.Rows(31).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(32).Cells(0).Value = "Sellos, comprobantes y aranceles"
        dgGastos.Rows(32).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(33).Cells(0).Value = "Cargo de envío y franqueo"
        dgGastos.Rows(33).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(34).Cells(0).Value = "Uniformes"
        dgGastos.Rows(34).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(35).Cells(0).Value = "Estacionamiento y peajes"
        dgGastos.Rows(35).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(36).Cells(0).Value = "Gastos de oficina"
        dgGastos.Rows(36).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(37).Cells(0).Value = "Cargos bancarios"
        dgGastos.Rows(37).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(38).Cells(0).Value = "Deudas Incobrables"
        dgGastos.Rows(38).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(39).Cells(0).Value = "Gastos de administración"
        dgGastos.Rows(39).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(40).Cells(0).Value = "Donativos"
        dgGastos.Rows(40).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(41).Cells(0).Value = "Otros gastos"
        dgGastos.Rows(41).Cells(1).Value = 0
        dgGastos.Rows.Add()
        dgGastos.Rows(42).Cells(0).Value = "Ganancia/Pérdida en Venta de Activos"
        dgGastos.Rows(42).Cells(1).Value = 0
    End Sub
    ''' <summary>
    ''' Stays True until Grid has run once on this instance. Any later Load then leaves the existing
    ''' rows and the amounts already typed in them unchanged.
    ''' </summary>
    Dim blnFirst As Boolean = True
    Private Sub frmGastosNegocio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If blnFirst Then
            ' Fills all three grids before the form is first shown, so every cell Validacion reads
            ' at indices 0 to 42 exists.
            Grid()
            blnFirst = False
        End If
    End Sub
    ''' <summary>
    ''' Under Mono, ShowDialog also disables the dialog itself when it was shown and hidden before,
    ''' as frmNegocios_Load does, so the dialog enables itself as it appears.
    ''' </summary>
    Private Sub frmGastosNegocio_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Runs on every change of visibility, both when the dialog appears and when it is hidden.
        ' Hiding therefore leaves the form enabled for the next ShowDialog.
        Me.Enabled = True
    End Sub
    ''' <summary>
    ''' Mono turns what is typed into the type of the value that the cell holds, and an Integer 0
    ''' refuses letters. Held as its text, the amount keeps what was typed, as on .NET, for Validacion.
    ''' </summary>
    Private Sub dgGastos_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgGastos.CellBeginEdit, dgGastoAnt.CellBeginEdit, dgGastoAntAnt.CellBeginEdit
        ' sender is typed Object, so this indexer call is resolved late, at run time, to the
        ' grid's Item(column, row). For an untouched cell, FormattedValue of the Integer 0 is "0",
        ' and the cell then holds the String "0". The same happens for the label column if it is
        ' editable.
        sender(e.ColumnIndex, e.RowIndex).Value = sender(e.ColumnIndex, e.RowIndex).FormattedValue
    End Sub
    ''' <summary>
    ''' Reports only the first amount that does not parse and returns at once with blnValid set to
    ''' False. It never sets blnValid to True, so the caller must pass in True. Order of checks:
    ''' dgGastos rows 0 to 42, then dgGastoAnt, then dgGastoAntAnt. The extras are zeroed only when
    ''' every grid passes.
    ''' </summary>
    Private Sub Validacion(ByRef blnValid As Boolean)
        Dim valor As Integer

        For i As Integer = 0 To 42
            ' FormattedValue is the cell's text, the initial 0, what the user typed, or empty
            ' for a cleared cell. Only text that parses as a 32-bit integer passes. Values such as
            ' "12.5", "1,000", letters or an empty cell fail. Negative whole numbers pass.
            If Integer.TryParse(dgGastos(1, i).FormattedValue, valor) = False Then
                ' Names the failing row and the period it belongs to, for example "Salarios"
                ' followed by a space and the text of TabCorrienteGastos. The exclamation icon and
                ' the title "Negocios" are the same for all three grids.
                MsgBox("Debe escribir un número entero en la cantidad del gasto '" & dgGastos(0, i).Value & " " & TabCorrienteGastos.Text & "'.", vbExclamation, "Negocios")
                ' Replaces the bad text with an Integer 0 before reopening the cell. The cell is
                ' never left holding text that would make SumaGastos fail if some other path
                ' called it.
                dgGastos(1, i).Value = 0
                dgGastos.CurrentCell = dgGastos(1, i)
                ' BeginEdit(True) selects the cell's whole content, so the user's next keystrokes
                ' replace the 0. Opening the editor also raises CellBeginEdit, which turns the 0
                ' back into the text "0".
                dgGastos.BeginEdit(True)
                blnValid = False
                ' Leaving here skips the other grids and all of the extras cleanup. If dgGastos
                ' row 5 and dgGastoAnt row 2 are both bad, only row 5 is reported; row 2 is found
                ' on the next submit.
                Exit Sub
            End If
        Next
        For i As Integer = 0 To 42
            ' Runs only when every dgGastos amount has parsed. The rule and the reset are the same
            ' as for the first grid, but the message takes its period from TabAntGastos.
            If Integer.TryParse(dgGastoAnt(1, i).FormattedValue, valor) = False Then
                MsgBox("Debe escribir un número entero en la cantidad del gasto '" & dgGastoAnt(0, i).Value & " " & TabAntGastos.Text & "'.", vbExclamation, "Negocios")
                dgGastoAnt(1, i).Value = 0
                dgGastoAnt.CurrentCell = dgGastoAnt(1, i)
                dgGastoAnt.BeginEdit(True)
                blnValid = False
                Exit Sub
            End If
        Next
        For i As Integer = 0 To 42
            ' Runs only when both earlier grids pass. The failing message takes its period from
            ' TabAntAntGastos.
            If Integer.TryParse(dgGastoAntAnt(1, i).FormattedValue, valor) = False Then
                MsgBox("Debe escribir un número entero en la cantidad del gasto '" & dgGastoAntAnt(0, i).Value & " " & TabAntAntGastos.Text & "'.", vbExclamation, "Negocios")
                dgGastoAntAnt(1, i).Value = 0
                dgGastoAntAnt.CurrentCell = dgGastoAntAnt(1, i)
                dgGastoAntAnt.BeginEdit(True)
                blnValid = False
                Exit Sub
            End If
        Next

        ' An extra amount counts only when its description has non-blank text. A blank or
        ' whitespace-only description forces the amount to 0, so SumaGastos adds nothing for it.
        ' For example, a description of "  " with an amount of 250 becomes 0. A named extra keeps
        ' its amount unchanged.
        If Trim(txtGasto1.Text) = "" And nudGasto1.Value <> 0 Then
            nudGasto1.Value = 0
        End If
        ' Each of the six extras for the period of dgGastos is handled on its own. Clearing one
        ' does not affect the others.
        If Trim(txtGasto2.Text) = "" And nudGasto2.Value <> 0 Then
            nudGasto2.Value = 0
        End If
        If Trim(txtGasto3.Text) = "" And nudGasto3.Value <> 0 Then
            nudGasto3.Value = 0
        End If
        If Trim(txtGasto4.Text) = "" And nudGasto4.Value <> 0 Then
            nudGasto4.Value = 0
        End If
        If Trim(txtGasto5.Text) = "" And nudGasto5.Value <> 0 Then
            nudGasto5.Value = 0
        End If
        If Trim(txtGasto6.Text) = "" And nudGasto6.Value <> 0 Then
            nudGasto6.Value = 0
        End If
        ' The same rule for the six extras that SumaGastos pairs with dgGastoAnt in
        ' cmdSubmit_Click.
        If Trim(txtGastoAnt1.Text) = "" And nudGastoAnt1.Value <> 0 Then
            nudGastoAnt1.Value = 0
        End If
        If Trim(txtGastoAnt2.Text) = "" And nudGastoAnt2.Value <> 0 Then
            nudGastoAnt2.Value = 0
        End If
        If Trim(txtGastoAnt3.Text) = "" And nudGastoAnt3.Value <> 0 Then
            nudGastoAnt3.Value = 0
        End If
        If Trim(txtGastoAnt4.Text) = "" And nudGastoAnt4.Value <> 0 Then
            nudGastoAnt4.Value = 0
        End If
        If Trim(txtGastoAnt5.Text) = "" And nudGastoAnt5.Value <> 0 Then
            nudGastoAnt5.Value = 0
        End If
        If Trim(txtGastoAnt6.Text) = "" And nudGastoAnt6.Value <> 0 Then
            nudGastoAnt6.Value = 0
        End If
        ' The same rule for the six extras that SumaGastos pairs with dgGastoAntAnt. This is the
        ' last step, and blnValid stays as the caller set it.
        If Trim(txtGastoAntAnt1.Text) = "" And nudGastoAntAnt1.Value <> 0 Then
            nudGastoAntAnt1.Value = 0
        End If
        If Trim(txtGastoAntAnt2.Text) = "" And nudGastoAntAnt2.Value <> 0 Then
            nudGastoAntAnt2.Value = 0
        End If
        If Trim(txtGastoAntAnt3.Text) = "" And nudGastoAntAnt3.Value <> 0 Then
            nudGastoAntAnt3.Value = 0
        End If
        If Trim(txtGastoAntAnt4.Text) = "" And nudGastoAntAnt4.Value <> 0 Then
            nudGastoAntAnt4.Value = 0
        End If
        If Trim(txtGastoAntAnt5.Text) = "" And nudGastoAntAnt5.Value <> 0 Then
            nudGastoAntAnt5.Value = 0
        End If
        If Trim(txtGastoAntAnt6.Text) = "" And nudGastoAntAnt6.Value <> 0 Then
            nudGastoAntAnt6.Value = 0
        End If
    End Sub
    ''' <summary>
    ''' With no As clause, this returns Object holding the Integer total. It adds column 1 of rows 0
    ''' to 42 of the given grid, then the six extras. The grid must have passed Validacion first: an
    ''' edited cell holds text, and Visual Basic can only convert it to a number here if it parses.
    ''' A total beyond the Integer range raises an overflow exception.
    ''' </summary>
    Private Function SumaGastos(dgGasto As DataGridView, intGasto1 As Integer, intGasto2 As Integer, intGasto3 As Integer, intGasto4 As Integer, intGasto5 As Integer, intGasto6 As Integer)
        Dim i As Integer
        ' suma starts at 0, so a grid whose amounts are all 0 with all extras at 0 returns 0.
        Dim suma As Integer
        For i = 0 To 42
            ' A cell holds either the Integer 0 from Grid or the text left by editing, and each is
            ' converted to a number as it is added. For example, "150" in row 0 and "25" in row 3,
            ' with every other amount 0, give 175 before the extras.
            suma = suma + dgGasto.Rows(i).Cells(1).Value
        Next

        ' The six extras were converted to Integer when the call was made, so any fractional part
        ' of a numeric up-down value has already been rounded away. Continuing the example, extras
        ' of 100 and 0 give 275.
        suma = suma + intGasto1
        suma = suma + intGasto2
        suma = suma + intGasto3
        suma = suma + intGasto4
        suma = suma + intGasto5
        suma = suma + intGasto6

        Return suma
    End Function

    Private Sub cmdSubmit_Click(sender As Object, e As EventArgs) Handles cmdSubmit.Click
        ' Starts True, and only a failed check inside Validacion can set it to False.
        Dim blnContinue As Boolean = True
        ' Besides checking the grids, this may also reset the amounts of unnamed extras to 0. It
        ' therefore has to run before the totals are read.
        Validacion(blnContinue)

        ' On failure the form stays open with the bad cell in edit mode, and the three totals keep
        ' whatever values they held before.
        If blnContinue Then
            ' Each period's grid is paired with its own six numeric up-downs, matching the pairs
            ' that Validacion cleans. The Object returned by SumaGastos is converted on
            ' assignment.
            intGastos = SumaGastos(dgGastos, nudGasto1.Value, nudGasto2.Value, nudGasto3.Value, nudGasto4.Value, nudGasto5.Value, nudGasto6.Value)
            ' The total for dgGastoAnt and its six extras, computed the same way as the first.
            intGastosAnt = SumaGastos(dgGastoAnt, nudGastoAnt1.Value, nudGastoAnt2.Value, nudGastoAnt3.Value, nudGastoAnt4.Value, nudGastoAnt5.Value, nudGastoAnt6.Value)
            ' The total for dgGastoAntAnt and its six extras. All three totals are set before the
            ' form closes, so a caller of ShowDialog can read them together afterward.
            intGastosAntAnt = SumaGastos(dgGastoAntAnt, nudGastoAntAnt1.Value, nudGastoAntAnt2.Value, nudGastoAntAnt3.Value, nudGastoAntAnt4.Value, nudGastoAntAnt5.Value, nudGastoAntAnt6.Value)
            ' Closing a form shown with ShowDialog ends the dialog and only hides it, so the
            ' entered amounts remain if the same instance is shown again. Load, and therefore
            ' Grid, does not add rows a second time.
            Me.Close()
        End If
    End Sub

End Class
