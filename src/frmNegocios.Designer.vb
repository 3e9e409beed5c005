Partial Class frmNegocios
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.gbInformacion = New System.Windows.Forms.GroupBox()
        Me.cbPueblo = New System.Windows.Forms.ComboBox()
        Me.txtDescripcion = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgActivos = New System.Windows.Forms.DataGridView()
        Me.Activo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.optCorporacion = New System.Windows.Forms.RadioButton()
        Me.optPropio = New System.Windows.Forms.RadioButton()
        Me.txtCosto = New System.Windows.Forms.TextBox()
        Me.lblCostoVentas = New System.Windows.Forms.Label()
        Me.txtGastos = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtVentasNetas = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtDeudasLargoPlazo = New System.Windows.Forms.TextBox()
        Me.txtPasivosCorrientes = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lvNegocios = New System.Windows.Forms.ListView()
        Me.tipo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.nombre = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.descripcion = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pueblo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pasivos = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.deudas = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ventas = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.gastos = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.costo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.efectivo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.certDeposito = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cobrar = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.instrumentos = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.seguros = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.mueblesenseres = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.vehiculos = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.inventario = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.adelantado = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.maquinariaeq = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.mejoras = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.edificio = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.otroscorrientes = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Otrosequi = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Promocion = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GAuto = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.incobrables = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cargosBancarios = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Donaciones = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Comisiones = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.depreciacion = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Membresias = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.beneficios_empl = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.manejoFranqueo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Contribuciones = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.segurosG = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Intereses = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ServiciosPro = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Licencias = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Mantenimiento = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Reparaciones = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.comidaEntreten = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Materiales = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Salarios = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.contribucionesSalarios = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Penalidades = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Correo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Renta = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Utilidades = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.gastosViaje = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Miscelaneos = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader127 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader128 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader129 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader130 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader131 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader132 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader133 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader134 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader135 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader136 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader137 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader138 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader139 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader140 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader141 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.extra1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.valor1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.extra2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.valor2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.extra3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.valor3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.extra4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.valor4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.extra5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.valor5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.extra6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.valor6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdDetalleG = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.tabAños = New System.Windows.Forms.TabControl()
        Me.TabCorriente = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TabAnt = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtVentasNetasAnt = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtCostoAnt = New System.Windows.Forms.TextBox()
        Me.txtGastosAnt = New System.Windows.Forms.TextBox()
        Me.lvNegocioAnt = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader41 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader42 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader43 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader44 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader45 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader46 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader47 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader48 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader49 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader50 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader142 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader143 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader144 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader145 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader146 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader147 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader148 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader149 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader150 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader151 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader152 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader153 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader154 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader155 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader156 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader52 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader53 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader54 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader55 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader56 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader57 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader58 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader59 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader60 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader61 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader62 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader63 = New System.Windows.Forms.ColumnHeader()
        Me.TabAntAnt = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtVentasNetasAntAnt = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtCostoAntAnt = New System.Windows.Forms.TextBox()
        Me.txtGastosAntAnt = New System.Windows.Forms.TextBox()
        Me.lvNegocioAntAnt = New System.Windows.Forms.ListView()
        Me.ColumnHeader64 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader65 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader66 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader67 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader68 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader69 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader70 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader71 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader72 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader73 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader74 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader75 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader76 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader77 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader78 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader79 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader80 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader81 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader82 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader83 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader84 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader85 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader86 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader87 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader88 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader89 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader90 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader91 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader92 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader93 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader94 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader95 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader96 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader97 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader98 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader99 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader100 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader101 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader102 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader103 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader104 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader105 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader106 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader107 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader108 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader109 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader110 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader111 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader112 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader113 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader51 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader157 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader158 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader159 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader160 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader161 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader162 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader163 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader164 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader165 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader166 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader167 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader168 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader169 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader170 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader115 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader116 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader117 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader118 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader119 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader120 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader121 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader122 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader123 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader124 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader125 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader126 = New System.Windows.Forms.ColumnHeader()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ColumnHeader114 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader171 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader172 = New System.Windows.Forms.ColumnHeader()
        Me.gbInformacion.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgActivos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.tabAños.SuspendLayout()
        Me.TabCorriente.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabAnt.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabAntAnt.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbInformacion
        '
        Me.gbInformacion.Controls.Add(Me.cbPueblo)
        Me.gbInformacion.Controls.Add(Me.txtDescripcion)
        Me.gbInformacion.Controls.Add(Me.Label5)
        Me.gbInformacion.Controls.Add(Me.Label4)
        Me.gbInformacion.Controls.Add(Me.txtNombre)
        Me.gbInformacion.Controls.Add(Me.Label2)
        Me.gbInformacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbInformacion.Location = New System.Drawing.Point(12, 8)
        Me.gbInformacion.Name = "gbInformacion"
        Me.gbInformacion.Size = New System.Drawing.Size(334, 134)
        Me.gbInformacion.TabIndex = 2
        Me.gbInformacion.TabStop = False
        Me.gbInformacion.Text = "Información General"
        '
        'cbPueblo
        '
        Me.cbPueblo.AutoCompleteCustomSource.AddRange(New String() {"Adjuntas", "Aguada", "Aguadilla", "Aguas Buenas", "Aibonito", "Añasco", "Arecibo", "Arroyo", "Barceloneta", "Barranquitas", "Bayamón", "Cabo Rojo", "Caguas", "Camuy", "Canóvanas", "Carolina", "Cataño", "Cayey", "Ceiba", "Ciales", "Cidra", "Coamo", "Comerío", "Corozal", "Culebra", "Dorado", "Fajardo", "Florida", "Guánica", "Guayama", "Guayanilla", "Guaynabo", "Gurabo", "Hatillo", "Hormigueros", "Humacao", "Isabela", "Jayuya", "Juana Díaz", "Juncos", "Lajas", "Lares", "Las Marías", "Las Piedras", "Loiza", "Luquillo", "Manatí", "Maricao", "Maunabo", "Mayagüez", "Moca", "Morovis", "Naguabo", "Naranjito", "Orocovis", "Patillas", "Peñuelas", "Ponce", "Quebradillas", "Rincón", "Río Grande", "Sabana Grande", "San Germán", "San Juan", "San Lorenzo", "San Sebastián", "Santa Isabel", "Toa Alta", "Toa Baja", "Trujillo Alto", "Utuado", "Vega Alta", "Vega Baja", "Vieques", "Villalba", "Yabucoa", "Yauco"})
        Me.cbPueblo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cbPueblo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbPueblo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPueblo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPueblo.FormattingEnabled = True
        Me.cbPueblo.Items.AddRange(New Object() {"Adjuntas", "Aguada", "Aguadilla", "Aguas Buenas", "Aibonito", "Añasco", "Arecibo", "Arroyo", "Barceloneta", "Barranquitas", "Bayamón", "Cabo Rojo", "Caguas", "Camuy", "Canóvanas", "Carolina", "Cataño", "Cayey", "Ceiba", "Ciales", "Cidra", "Coamo", "Comerío", "Corozal", "Culebra", "Dorado", "Fajardo", "Florida", "Guánica", "Guayama", "Guayanilla", "Guaynabo", "Gurabo", "Hatillo", "Hormigueros", "Humacao", "Isabela", "Jayuya", "Juana Díaz", "Juncos", "Lajas", "Lares", "Las Marías", "Las Piedras", "Loiza", "Luquillo", "Manatí", "Maricao", "Maunabo", "Mayagüez", "Moca", "Morovis", "Naguabo", "Naranjito", "Orocovis", "Patillas", "Peñuelas", "Ponce", "Quebradillas", "Rincón", "Río Grande", "Sabana Grande", "Salinas", "San Germán", "San Juan", "San Lorenzo", "San Sebastián", "Santa Isabel", "Toa Alta", "Toa Baja", "Trujillo Alto", "Utuado", "Vega Alta", "Vega Baja", "Vieques", "Villalba", "Yabucoa", "Yauco"})
        Me.cbPueblo.Location = New System.Drawing.Point(79, 102)
        Me.cbPueblo.Name = "cbPueblo"
        Me.cbPueblo.Size = New System.Drawing.Size(121, 21)
        Me.cbPueblo.TabIndex = 5
        '
        'txtDescripcion
        '
        Me.txtDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcion.Location = New System.Drawing.Point(79, 46)
        Me.txtDescripcion.Multiline = True
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Size = New System.Drawing.Size(240, 48)
        Me.txtDescripcion.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Descripción:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Pueblo:"
        '
        'txtNombre
        '
        Me.txtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Location = New System.Drawing.Point(79, 17)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(240, 20)
        Me.txtNombre.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Nombre:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dgActivos)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 150)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(319, 125)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Activos"
        '
        'dgActivos
        '
        Me.dgActivos.AllowUserToAddRows = False
        Me.dgActivos.AllowUserToDeleteRows = False
        Me.dgActivos.AllowUserToResizeColumns = False
        Me.dgActivos.AllowUserToResizeRows = False
        Me.dgActivos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.dgActivos.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgActivos.BackgroundColor = System.Drawing.Color.White
        Me.dgActivos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgActivos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgActivos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Activo, Me.Cantidad})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.NullValue = "0"
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgActivos.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgActivos.Location = New System.Drawing.Point(15, 19)
        Me.dgActivos.MultiSelect = False
        Me.dgActivos.Name = "dgActivos"
        Me.dgActivos.RowHeadersVisible = False
        Me.dgActivos.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgActivos.Size = New System.Drawing.Size(286, 88)
        Me.dgActivos.TabIndex = 1
        '
        'Activo
        '
        Me.Activo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Activo.HeaderText = "Activo"
        Me.Activo.Name = "Activo"
        Me.Activo.ReadOnly = True
        Me.Activo.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Activo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Activo.Width = 49
        '
        'Cantidad
        '
        DataGridViewCellStyle2.NullValue = "0"
        Me.Cantidad.DefaultCellStyle = DataGridViewCellStyle2
        Me.Cantidad.HeaderText = "Cantidad"
        Me.Cantidad.Name = "Cantidad"
        Me.Cantidad.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Cantidad.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Cantidad.Width = 63
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.optCorporacion)
        Me.GroupBox2.Controls.Add(Me.optPropio)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(371, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(230, 75)
        Me.GroupBox2.TabIndex = 19
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tipo de Inversión"
        '
        'optCorporacion
        '
        Me.optCorporacion.AutoSize = True
        Me.optCorporacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCorporacion.Location = New System.Drawing.Point(27, 46)
        Me.optCorporacion.Name = "optCorporacion"
        Me.optCorporacion.Size = New System.Drawing.Size(82, 17)
        Me.optCorporacion.TabIndex = 1
        Me.optCorporacion.Text = "Corporación"
        Me.optCorporacion.UseVisualStyleBackColor = True
        '
        'optPropio
        '
        Me.optPropio.AutoSize = True
        Me.optPropio.Checked = True
        Me.optPropio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPropio.Location = New System.Drawing.Point(27, 21)
        Me.optPropio.Name = "optPropio"
        Me.optPropio.Size = New System.Drawing.Size(98, 17)
        Me.optPropio.TabIndex = 0
        Me.optPropio.TabStop = True
        Me.optPropio.Text = "Negocio Propio"
        Me.optPropio.UseVisualStyleBackColor = True
        '
        'txtCosto
        '
        Me.txtCosto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCosto.Location = New System.Drawing.Point(97, 52)
        Me.txtCosto.Name = "txtCosto"
        Me.txtCosto.Size = New System.Drawing.Size(53, 20)
        Me.txtCosto.TabIndex = 29
        Me.txtCosto.Text = "0"
        '
        'lblCostoVentas
        '
        Me.lblCostoVentas.AutoSize = True
        Me.lblCostoVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCostoVentas.Location = New System.Drawing.Point(3, 55)
        Me.lblCostoVentas.Name = "lblCostoVentas"
        Me.lblCostoVentas.Size = New System.Drawing.Size(88, 13)
        Me.lblCostoVentas.TabIndex = 28
        Me.lblCostoVentas.Text = "Costo de Ventas:"
        '
        'txtGastos
        '
        Me.txtGastos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGastos.Location = New System.Drawing.Point(97, 87)
        Me.txtGastos.Name = "txtGastos"
        Me.txtGastos.Size = New System.Drawing.Size(53, 20)
        Me.txtGastos.TabIndex = 27
        Me.txtGastos.Text = "0"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(4, 81)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 30)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Gastos " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Operacionales:"
        '
        'txtVentasNetas
        '
        Me.txtVentasNetas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVentasNetas.Location = New System.Drawing.Point(97, 17)
        Me.txtVentasNetas.Name = "txtVentasNetas"
        Me.txtVentasNetas.Size = New System.Drawing.Size(53, 20)
        Me.txtVentasNetas.TabIndex = 25
        Me.txtVentasNetas.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(4, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(74, 13)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Ventas Netas:"
        '
        'txtDeudasLargoPlazo
        '
        Me.txtDeudasLargoPlazo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeudasLargoPlazo.Location = New System.Drawing.Point(134, 46)
        Me.txtDeudasLargoPlazo.Name = "txtDeudasLargoPlazo"
        Me.txtDeudasLargoPlazo.Size = New System.Drawing.Size(81, 20)
        Me.txtDeudasLargoPlazo.TabIndex = 23
        Me.txtDeudasLargoPlazo.Text = "0"
        '
        'txtPasivosCorrientes
        '
        Me.txtPasivosCorrientes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPasivosCorrientes.Location = New System.Drawing.Point(134, 19)
        Me.txtPasivosCorrientes.Name = "txtPasivosCorrientes"
        Me.txtPasivosCorrientes.Size = New System.Drawing.Size(81, 20)
        Me.txtPasivosCorrientes.TabIndex = 22
        Me.txtPasivosCorrientes.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(10, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 13)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Deudas a Largo Plazo:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(10, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(97, 13)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Pasivos Corrientes:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.txtPasivosCorrientes)
        Me.GroupBox3.Controls.Add(Me.txtDeudasLargoPlazo)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(371, 89)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(230, 77)
        Me.GroupBox3.TabIndex = 30
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Otros"
        '
        'lvNegocios
        '
        Me.lvNegocios.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.tipo, Me.nombre, Me.descripcion, Me.pueblo, Me.pasivos, Me.deudas, Me.ventas, Me.gastos, Me.costo, Me.efectivo, Me.certDeposito, Me.cobrar, Me.instrumentos, Me.seguros, Me.mueblesenseres, Me.vehiculos, Me.inventario, Me.adelantado, Me.maquinariaeq, Me.mejoras, Me.edificio, Me.otroscorrientes, Me.Otrosequi, Me.Promocion, Me.GAuto, Me.incobrables, Me.cargosBancarios, Me.Donaciones, Me.Comisiones, Me.depreciacion, Me.Membresias, Me.beneficios_empl, Me.manejoFranqueo, Me.Contribuciones, Me.segurosG, Me.Intereses, Me.ServiciosPro, Me.Licencias, Me.Mantenimiento, Me.Reparaciones, Me.comidaEntreten, Me.Materiales, Me.Salarios, Me.ColumnHeader114, Me.contribucionesSalarios, Me.Penalidades, Me.Correo, Me.Renta, Me.Utilidades, Me.gastosViaje, Me.Miscelaneos, Me.ColumnHeader127, Me.ColumnHeader128, Me.ColumnHeader129, Me.ColumnHeader130, Me.ColumnHeader131, Me.ColumnHeader132, Me.ColumnHeader133, Me.ColumnHeader134, Me.ColumnHeader135, Me.ColumnHeader136, Me.ColumnHeader137, Me.ColumnHeader138, Me.ColumnHeader139, Me.ColumnHeader140, Me.ColumnHeader141, Me.extra1, Me.valor1, Me.extra2, Me.valor2, Me.extra3, Me.valor3, Me.extra4, Me.valor4, Me.extra5, Me.valor5, Me.extra6, Me.valor6})
        Me.lvNegocios.FullRowSelect = True
        Me.lvNegocios.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvNegocios.HideSelection = False
        Me.lvNegocios.Location = New System.Drawing.Point(168, 3)
        Me.lvNegocios.MultiSelect = False
        Me.lvNegocios.Name = "lvNegocios"
        Me.lvNegocios.Size = New System.Drawing.Size(407, 122)
        Me.lvNegocios.TabIndex = 31
        Me.lvNegocios.UseCompatibleStateImageBehavior = False
        Me.lvNegocios.View = System.Windows.Forms.View.Details
        '
        'tipo
        '
        Me.tipo.Text = "Tipo de Inversión"
        Me.tipo.Width = 95
        '
        'nombre
        '
        Me.nombre.Text = "Nombre"
        Me.nombre.Width = 100
        '
        'descripcion
        '
        Me.descripcion.Text = "Descripcion"
        Me.descripcion.Width = 150
        '
        'pueblo
        '
        Me.pueblo.Text = "Pueblo"
        '
        'pasivos
        '
        Me.pasivos.Text = "Pasivos Corrientes"
        Me.pasivos.Width = 100
        '
        'deudas
        '
        Me.deudas.Text = "Deudas a Largo Plazo"
        Me.deudas.Width = 120
        '
        'ventas
        '
        Me.ventas.Text = "Ventas Netas"
        Me.ventas.Width = 80
        '
        'gastos
        '
        Me.gastos.Text = "Gastos Operacionales"
        Me.gastos.Width = 120
        '
        'costo
        '
        Me.costo.Text = "Costo de Ventas"
        Me.costo.Width = 90
        '
        'efectivo
        '
        Me.efectivo.Text = "Efectivo"
        '
        'certDeposito
        '
        Me.certDeposito.Text = "Certificados de Depósito"
        Me.certDeposito.Width = 135
        '
        'cobrar
        '
        Me.cobrar.Text = "Cuentas por Cobrar"
        Me.cobrar.Width = 110
        '
        'instrumentos
        '
        Me.instrumentos.Text = "Instrumentos Negociables"
        Me.instrumentos.Width = 135
        '
        'seguros
        '
        Me.seguros.Text = "Pólizas de Seguro"
        Me.seguros.Width = 100
        '
        'mueblesenseres
        '
        Me.mueblesenseres.Text = "Muebles/Enseres"
        Me.mueblesenseres.Width = 100
        '
        'vehiculos
        '
        Me.vehiculos.Text = "Vehículos de Motor"
        Me.vehiculos.Width = 110
        '
        'inventario
        '
        Me.inventario.Text = "Inventario"
        Me.inventario.Width = 70
        '
        'adelantado
        '
        Me.adelantado.Text = "Costos Pagados por Adelantado"
        Me.adelantado.Width = 170
        '
        'maquinariaeq
        '
        Me.maquinariaeq.Text = "Maquinaria/Equipo"
        Me.maquinariaeq.Width = 110
        '
        'mejoras
        '
        Me.mejoras.Text = "Mejoras a la Propiedad"
        Me.mejoras.Width = 133
        '
        'edificio
        '
        Me.edificio.Text = "Edificio"
        '
        'otroscorrientes
        '
        Me.otroscorrientes.Text = "Otros Activos Corrientes"
        Me.otroscorrientes.Width = 135
        '
        'Otrosequi
        '
        Me.Otrosequi.Text = "Otros Activos Equipo"
        Me.Otrosequi.Width = 120
        '
        'Promocion
        '
        Me.Promocion.Text = "Salarios"
        '
        'GAuto
        '
        Me.GAuto.Text = "Servicios Prestados"
        '
        'incobrables
        '
        Me.incobrables.Text = "Renta"
        '
        'cargosBancarios
        '
        Me.cargosBancarios.Text = "Primas de Seguros"
        '
        'Donaciones
        '
        Me.Donaciones.Text = "Servicios de Telecomunicaciones"
        '
        'Comisiones
        '
        Me.Comisiones.Text = "Servicios de internet y televisión"
        '
        'depreciacion
        '
        Me.depreciacion.Text = "Servicios combinados"
        '
        'Membresias
        '
        Me.Membresias.Text = "Anuncios"
        '
        'beneficios_empl
        '
        Me.beneficios_empl.Text = "Regalías"
        '
        'manejoFranqueo
        '
        Me.manejoFranqueo.Text = "Pago de herramientas virtuales y suscripciones"
        '
        'Contribuciones
        '
        Me.Contribuciones.Text = "Cuotas de colegiación"
        '
        'segurosG
        '
        Me.segurosG.Text = "Cuotas de mantenimiento de condominio"
        '
        'Intereses
        '
        Me.Intereses.Text = "Pagos por indemnización judicial o extrajudicial"
        '
        'ServiciosPro
        '
        Me.ServiciosPro.Text = "Educacion continua"
        '
        'Licencias
        '
        Me.Licencias.Text = "Intereses sobre deudas del negocio"
        '
        'Mantenimiento
        '
        Me.Mantenimiento.Text = "Contribuciones sobre la propiedad"
        '
        'Reparaciones
        '
        Me.Reparaciones.Text = "Otras contribuciones"
        '
        'comidaEntreten
        '
        Me.comidaEntreten.Text = "Póliza del CFSE"
        '
        'Materiales
        '
        Me.Materiales.Text = "IVU pagado"
        '
        'Salarios
        '
        Me.Salarios.Text = "Depresación"
        '
        'contribucionesSalarios
        '
        Me.contribucionesSalarios.Text = "Agua y alcantarillado"
        '
        'Penalidades
        '
        Me.Penalidades.Text = "Planes de salud o accidentes"
        '
        'Correo
        '
        Me.Correo.Text = "Seguro social federal"
        '
        'Renta
        '
        Me.Renta.Text = "Seguro de desempleo"
        '
        'Utilidades
        '
        Me.Utilidades.Text = "Gastos de automóviles"
        '
        'gastosViaje
        '
        Me.gastosViaje.Text = "Otros gastos de vehículos de motor"
        '
        'Miscelaneos
        '
        Me.Miscelaneos.Text = "Reparaciones y mantenimiento"
        '
        'ColumnHeader127
        '
        Me.ColumnHeader127.Text = "Gastos de viaje"
        '
        'ColumnHeader128
        '
        Me.ColumnHeader128.Text = "Comida y entretenimiento"
        '
        'ColumnHeader129
        '
        Me.ColumnHeader129.Text = "Materiales y efectos de oficina"
        '
        'ColumnHeader130
        '
        Me.ColumnHeader130.Text = "Materiales utilizados para el negocio"
        '
        'ColumnHeader131
        '
        Me.ColumnHeader131.Text = "Sellos, comprobantes y aranceles"
        '
        'ColumnHeader132
        '
        Me.ColumnHeader132.Text = "Cargo de envío y franqueo"
        '
        'ColumnHeader133
        '
        Me.ColumnHeader133.Text = "Uniformes"
        '
        'ColumnHeader134
        '
        Me.ColumnHeader134.Text = "Estacionamiento y peajes"
        '
        'ColumnHeader135
        '
        Me.ColumnHeader135.Text = "Gastos de oficina"
        '
        'ColumnHeader136
        '
        Me.ColumnHeader136.Text = "Cargos bancarios"
        '
        'ColumnHeader137
        '
        Me.ColumnHeader137.Text = "Deudas Incobrables"
        '
        'ColumnHeader138
        '
        Me.ColumnHeader138.Text = "Gastos de administración"
        '
        'ColumnHeader139
        '
        Me.ColumnHeader139.Text = "Donativos"
        '
        'ColumnHeader140
        '
        Me.ColumnHeader140.Text = "Otros gastos"
        '
        'ColumnHeader141
        '
        Me.ColumnHeader141.Text = "Ganacia/Pérdida en Venta de Activos"
        '
        'extra1
        '
        Me.extra1.Text = "Gasto Extra 1"
        '
        'valor1
        '
        Me.valor1.Text = "Cantidad"
        '
        'extra2
        '
        Me.extra2.Text = "Gasto Extra 2"
        '
        'valor2
        '
        Me.valor2.Text = "Cantidad"
        '
        'extra3
        '
        Me.extra3.Text = "Gasto Extra 3"
        '
        'valor3
        '
        Me.valor3.Text = "Cantidad"
        '
        'extra4
        '
        Me.extra4.Text = "Gasto Extra 4"
        '
        'valor4
        '
        Me.valor4.Text = "Cantidad"
        '
        'extra5
        '
        Me.extra5.Text = "Gasto Extra 5"
        '
        'valor5
        '
        Me.valor5.Text = "Cantidad"
        '
        'extra6
        '
        Me.extra6.Text = "Gasto Extra 6"
        '
        'valor6
        '
        Me.valor6.Text = "Cantidad"
        '
        'cmdDetalleG
        '
        Me.cmdDetalleG.Image = My.Resources.Resources.money_icon1
        Me.cmdDetalleG.Location = New System.Drawing.Point(371, 236)
        Me.cmdDetalleG.Name = "cmdDetalleG"
        Me.cmdDetalleG.Size = New System.Drawing.Size(47, 39)
        Me.cmdDetalleG.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.cmdDetalleG, "Detalle de Gastos")
        Me.cmdDetalleG.UseVisualStyleBackColor = False
        '
        'cmdDelete
        '
        Me.cmdDelete.Enabled = False
        Me.cmdDelete.Image = My.Resources.Resources.Actions_edit_delete_icon1
        Me.cmdDelete.Location = New System.Drawing.Point(554, 236)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(47, 39)
        Me.cmdDelete.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.cmdDelete, "Eliminar")
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'cmdEdit
        '
        Me.cmdEdit.Enabled = False
        Me.cmdEdit.Image = My.Resources.Resources.pencil_icon1
        Me.cmdEdit.Location = New System.Drawing.Point(505, 236)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(47, 39)
        Me.cmdEdit.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.cmdEdit, "Editar")
        Me.cmdEdit.UseVisualStyleBackColor = False
        '
        'cmdAdd
        '
        Me.cmdAdd.Image = My.Resources.Resources.Actions_list_add_icon1
        Me.cmdAdd.Location = New System.Drawing.Point(452, 236)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(47, 39)
        Me.cmdAdd.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.cmdAdd, "Añadir")
        Me.cmdAdd.UseVisualStyleBackColor = False
        '
        'tabAños
        '
        Me.tabAños.Controls.Add(Me.TabCorriente)
        Me.tabAños.Controls.Add(Me.TabAnt)
        Me.tabAños.Controls.Add(Me.TabAntAnt)
        Me.tabAños.Location = New System.Drawing.Point(12, 281)
        Me.tabAños.Name = "tabAños"
        Me.tabAños.SelectedIndex = 0
        Me.tabAños.Size = New System.Drawing.Size(589, 154)
        Me.tabAños.TabIndex = 30
        '
        'TabCorriente
        '
        Me.TabCorriente.Controls.Add(Me.Panel3)
        Me.TabCorriente.Controls.Add(Me.lvNegocios)
        Me.TabCorriente.Location = New System.Drawing.Point(4, 22)
        Me.TabCorriente.Name = "TabCorriente"
        Me.TabCorriente.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCorriente.Size = New System.Drawing.Size(581, 128)
        Me.TabCorriente.TabIndex = 0
        Me.TabCorriente.Text = "2025"
        Me.TabCorriente.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.txtVentasNetas)
        Me.Panel3.Controls.Add(Me.txtCosto)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.lblCostoVentas)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.txtGastos)
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(159, 122)
        Me.Panel3.TabIndex = 32
        '
        'TabAnt
        '
        Me.TabAnt.Controls.Add(Me.Panel2)
        Me.TabAnt.Controls.Add(Me.lvNegocioAnt)
        Me.TabAnt.Location = New System.Drawing.Point(4, 22)
        Me.TabAnt.Name = "TabAnt"
        Me.TabAnt.Padding = New System.Windows.Forms.Padding(3)
        Me.TabAnt.Size = New System.Drawing.Size(581, 128)
        Me.TabAnt.TabIndex = 1
        Me.TabAnt.Text = "2024"
        Me.TabAnt.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.txtVentasNetasAnt)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.txtCostoAnt)
        Me.Panel2.Controls.Add(Me.txtGastosAnt)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(159, 122)
        Me.Panel2.TabIndex = 39
        '
        'txtVentasNetasAnt
        '
        Me.txtVentasNetasAnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVentasNetasAnt.Location = New System.Drawing.Point(97, 17)
        Me.txtVentasNetasAnt.Name = "txtVentasNetasAnt"
        Me.txtVentasNetasAnt.Size = New System.Drawing.Size(53, 20)
        Me.txtVentasNetasAnt.TabIndex = 33
        Me.txtVentasNetasAnt.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Ventas Netas:"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 26)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "Gastos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Operacionales:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 55)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 13)
        Me.Label10.TabIndex = 36
        Me.Label10.Text = "Costo de Ventas:"
        '
        'txtCostoAnt
        '
        Me.txtCostoAnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCostoAnt.Location = New System.Drawing.Point(97, 52)
        Me.txtCostoAnt.Name = "txtCostoAnt"
        Me.txtCostoAnt.Size = New System.Drawing.Size(53, 20)
        Me.txtCostoAnt.TabIndex = 37
        Me.txtCostoAnt.Text = "0"
        '
        'txtGastosAnt
        '
        Me.txtGastosAnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGastosAnt.Location = New System.Drawing.Point(97, 87)
        Me.txtGastosAnt.Name = "txtGastosAnt"
        Me.txtGastosAnt.Size = New System.Drawing.Size(53, 20)
        Me.txtGastosAnt.TabIndex = 35
        Me.txtGastosAnt.Text = "0"
        '
        'lvNegocioAnt
        '
        Me.lvNegocioAnt.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader35, Me.ColumnHeader36, Me.ColumnHeader37, Me.ColumnHeader38, Me.ColumnHeader39, Me.ColumnHeader40, Me.ColumnHeader41, Me.ColumnHeader42, Me.ColumnHeader43, Me.ColumnHeader171, Me.ColumnHeader44, Me.ColumnHeader45, Me.ColumnHeader46, Me.ColumnHeader47, Me.ColumnHeader48, Me.ColumnHeader49, Me.ColumnHeader50, Me.ColumnHeader142, Me.ColumnHeader143, Me.ColumnHeader144, Me.ColumnHeader145, Me.ColumnHeader146, Me.ColumnHeader147, Me.ColumnHeader148, Me.ColumnHeader149, Me.ColumnHeader150, Me.ColumnHeader151, Me.ColumnHeader152, Me.ColumnHeader153, Me.ColumnHeader154, Me.ColumnHeader155, Me.ColumnHeader156, Me.ColumnHeader52, Me.ColumnHeader53, Me.ColumnHeader54, Me.ColumnHeader55, Me.ColumnHeader56, Me.ColumnHeader57, Me.ColumnHeader58, Me.ColumnHeader59, Me.ColumnHeader60, Me.ColumnHeader61, Me.ColumnHeader62, Me.ColumnHeader63})
        Me.lvNegocioAnt.FullRowSelect = True
        Me.lvNegocioAnt.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvNegocioAnt.HideSelection = False
        Me.lvNegocioAnt.Location = New System.Drawing.Point(168, 3)
        Me.lvNegocioAnt.MultiSelect = False
        Me.lvNegocioAnt.Name = "lvNegocioAnt"
        Me.lvNegocioAnt.Size = New System.Drawing.Size(408, 122)
        Me.lvNegocioAnt.TabIndex = 38
        Me.lvNegocioAnt.UseCompatibleStateImageBehavior = False
        Me.lvNegocioAnt.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Tipo de Inversión"
        Me.ColumnHeader1.Width = 95
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Nombre"
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Descripcion"
        Me.ColumnHeader3.Width = 150
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Pueblo"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Pasivos Corrientes"
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Deudas a Largo Plazo"
        Me.ColumnHeader6.Width = 120
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Ventas Netas"
        Me.ColumnHeader7.Width = 80
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Gastos Operacionales"
        Me.ColumnHeader8.Width = 120
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Costo de Ventas"
        Me.ColumnHeader9.Width = 90
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Efectivo"
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Certificados de Depósito"
        Me.ColumnHeader11.Width = 135
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Cuentas por Cobrar"
        Me.ColumnHeader12.Width = 110
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Instrumentos Negociables"
        Me.ColumnHeader13.Width = 135
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Pólizas de Seguro"
        Me.ColumnHeader14.Width = 100
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Muebles/Enseres"
        Me.ColumnHeader15.Width = 100
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Vehículos de Motor"
        Me.ColumnHeader16.Width = 110
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "Inventario"
        Me.ColumnHeader17.Width = 70
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Costos Pagados por Adelantado"
        Me.ColumnHeader18.Width = 170
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Maquinaria/Equipo"
        Me.ColumnHeader19.Width = 110
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Mejoras a la Propiedad"
        Me.ColumnHeader20.Width = 133
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Edificio"
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Otros Activos Corrientes"
        Me.ColumnHeader22.Width = 135
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Otros Activos Equipo"
        Me.ColumnHeader23.Width = 120
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "Salarios"
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "Servicios prestados"
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "Renta"
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "Primas de Seguros"
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "Servicios de telecomunicaciones"
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "Servicios de internet y televisión"
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "Servicios combinados"
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "Anuncios"
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "Regalías"
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "Pagos de herramientas virtuales y suscripciones"
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "Cuotas de colegiación"
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "Cuotas de mantenimiento de condominio"
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "Pagos por indemnización judicial o extrajudicial"
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "Educación continua"
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "Intereses sobre deudas del negocio"
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Text = "Contribuciones sobre la propiedad"
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "Otras contribuciones"
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Text = "Póliza del CFSE"
        '
        'ColumnHeader42
        '
        Me.ColumnHeader42.Text = "IVU pagado"
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Text = "Depreciación"
        '
        'ColumnHeader44
        '
        Me.ColumnHeader44.Text = "Agua y alcantarillado"
        '
        'ColumnHeader45
        '
        Me.ColumnHeader45.Text = "Planes de salud o accidentes"
        '
        'ColumnHeader46
        '
        Me.ColumnHeader46.Text = "Seguro Social Federal"
        '
        'ColumnHeader47
        '
        Me.ColumnHeader47.Text = "Seguro de desempleo"
        '
        'ColumnHeader48
        '
        Me.ColumnHeader48.Text = "Gastos de automóviles"
        '
        'ColumnHeader49
        '
        Me.ColumnHeader49.Text = "Otros gastos de vehículos de motor"
        '
        'ColumnHeader50
        '
        Me.ColumnHeader50.Text = "Reparaciones y mantenimiento"
        '
        'ColumnHeader142
        '
        Me.ColumnHeader142.Text = "Gastos de viaje"
        '
        'ColumnHeader143
        '
        Me.ColumnHeader143.Text = "Comida y Entretenimiento"
        '
        'ColumnHeader144
        '
        Me.ColumnHeader144.Text = "Materiales y efectos de oficina"
        '
        'ColumnHeader145
        '
        Me.ColumnHeader145.Text = "Materiales utilizados para el negocio"
        '
        'ColumnHeader146
        '
        Me.ColumnHeader146.Text = "Sellos, comprobantes y aranceles"
        '
        'ColumnHeader147
        '
        Me.ColumnHeader147.Text = "Cargo de envío y franqueo"
        '
        'ColumnHeader148
        '
        Me.ColumnHeader148.Text = "Uniformes"
        '
        'ColumnHeader149
        '
        Me.ColumnHeader149.Text = "Estacionamiento y peajes"
        '
        'ColumnHeader150
        '
        Me.ColumnHeader150.Text = "Gastos de oficina"
        '
        'ColumnHeader151
        '
        Me.ColumnHeader151.Text = "Cargos bancarios"
        '
        'ColumnHeader152
        '
        Me.ColumnHeader152.Text = "Deudas Incobrables"
        '
        'ColumnHeader153
        '
        Me.ColumnHeader153.Text = "Gastos de administración"
        '
        'ColumnHeader154
        '
        Me.ColumnHeader154.Text = "Donativos"
        '
        'ColumnHeader155
        '
        Me.ColumnHeader155.Text = "Otros gastos"
        '
        'ColumnHeader156
        '
        Me.ColumnHeader156.Text = "Ganancia/Pérdida en Venta de Activos"
        '
        'ColumnHeader52
        '
        Me.ColumnHeader52.Text = "Gasto Extra 1"
        '
        'ColumnHeader53
        '
        Me.ColumnHeader53.Text = "Cantidad"
        '
        'ColumnHeader54
        '
        Me.ColumnHeader54.Text = "Gasto Extra 2"
        '
        'ColumnHeader55
        '
        Me.ColumnHeader55.Text = "Cantidad"
        '
        'ColumnHeader56
        '
        Me.ColumnHeader56.Text = "Gasto Extra 3"
        '
        'ColumnHeader57
        '
        Me.ColumnHeader57.Text = "Cantidad"
        '
        'ColumnHeader58
        '
        Me.ColumnHeader58.Text = "Gasto Extra 4"
        '
        'ColumnHeader59
        '
        Me.ColumnHeader59.Text = "Cantidad"
        '
        'ColumnHeader60
        '
        Me.ColumnHeader60.Text = "Gasto Extra 5"
        '
        'ColumnHeader61
        '
        Me.ColumnHeader61.Text = "Cantidad"
        '
        'ColumnHeader62
        '
        Me.ColumnHeader62.Text = "Gasto Extra 6"
        '
        'ColumnHeader63
        '
        Me.ColumnHeader63.Text = "Cantidad"
        '
        'TabAntAnt
        '
        Me.TabAntAnt.Controls.Add(Me.Panel1)
        Me.TabAntAnt.Controls.Add(Me.lvNegocioAntAnt)
        Me.TabAntAnt.Location = New System.Drawing.Point(4, 22)
        Me.TabAntAnt.Name = "TabAntAnt"
        Me.TabAntAnt.Size = New System.Drawing.Size(581, 128)
        Me.TabAntAnt.TabIndex = 2
        Me.TabAntAnt.Text = "2023"
        Me.TabAntAnt.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtVentasNetasAntAnt)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.txtCostoAntAnt)
        Me.Panel1.Controls.Add(Me.txtGastosAntAnt)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(159, 122)
        Me.Panel1.TabIndex = 37
        '
        'txtVentasNetasAntAnt
        '
        Me.txtVentasNetasAntAnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVentasNetasAntAnt.Location = New System.Drawing.Point(97, 17)
        Me.txtVentasNetasAntAnt.Name = "txtVentasNetasAntAnt"
        Me.txtVentasNetasAntAnt.Size = New System.Drawing.Size(53, 20)
        Me.txtVentasNetasAntAnt.TabIndex = 33
        Me.txtVentasNetasAntAnt.Text = "0"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(4, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(74, 13)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "Ventas Netas:"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(4, 81)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 26)
        Me.Label12.TabIndex = 34
        Me.Label12.Text = "Gastos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Operacionales:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 55)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(88, 13)
        Me.Label13.TabIndex = 36
        Me.Label13.Text = "Costo de Ventas:"
        '
        'txtCostoAntAnt
        '
        Me.txtCostoAntAnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCostoAntAnt.Location = New System.Drawing.Point(97, 52)
        Me.txtCostoAntAnt.Name = "txtCostoAntAnt"
        Me.txtCostoAntAnt.Size = New System.Drawing.Size(53, 20)
        Me.txtCostoAntAnt.TabIndex = 37
        Me.txtCostoAntAnt.Text = "0"
        '
        'txtGastosAntAnt
        '
        Me.txtGastosAntAnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGastosAntAnt.Location = New System.Drawing.Point(97, 87)
        Me.txtGastosAntAnt.Name = "txtGastosAntAnt"
        Me.txtGastosAntAnt.Size = New System.Drawing.Size(53, 20)
        Me.txtGastosAntAnt.TabIndex = 35
        Me.txtGastosAntAnt.Text = "0"
        '
        'lvNegocioAntAnt
        '
        Me.lvNegocioAntAnt.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader64, Me.ColumnHeader65, Me.ColumnHeader66, Me.ColumnHeader67, Me.ColumnHeader68, Me.ColumnHeader69, Me.ColumnHeader70, Me.ColumnHeader71, Me.ColumnHeader72, Me.ColumnHeader73, Me.ColumnHeader74, Me.ColumnHeader75, Me.ColumnHeader76, Me.ColumnHeader77, Me.ColumnHeader78, Me.ColumnHeader79, Me.ColumnHeader80, Me.ColumnHeader81, Me.ColumnHeader82, Me.ColumnHeader83, Me.ColumnHeader84, Me.ColumnHeader85, Me.ColumnHeader86, Me.ColumnHeader87, Me.ColumnHeader88, Me.ColumnHeader89, Me.ColumnHeader90, Me.ColumnHeader91, Me.ColumnHeader92, Me.ColumnHeader93, Me.ColumnHeader94, Me.ColumnHeader95, Me.ColumnHeader96, Me.ColumnHeader97, Me.ColumnHeader98, Me.ColumnHeader99, Me.ColumnHeader100, Me.ColumnHeader101, Me.ColumnHeader102, Me.ColumnHeader103, Me.ColumnHeader104, Me.ColumnHeader105, Me.ColumnHeader106, Me.ColumnHeader172, Me.ColumnHeader107, Me.ColumnHeader108, Me.ColumnHeader109, Me.ColumnHeader110, Me.ColumnHeader111, Me.ColumnHeader112, Me.ColumnHeader113, Me.ColumnHeader51, Me.ColumnHeader157, Me.ColumnHeader158, Me.ColumnHeader159, Me.ColumnHeader160, Me.ColumnHeader161, Me.ColumnHeader162, Me.ColumnHeader163, Me.ColumnHeader164, Me.ColumnHeader165, Me.ColumnHeader166, Me.ColumnHeader167, Me.ColumnHeader168, Me.ColumnHeader169, Me.ColumnHeader170, Me.ColumnHeader115, Me.ColumnHeader116, Me.ColumnHeader117, Me.ColumnHeader118, Me.ColumnHeader119, Me.ColumnHeader120, Me.ColumnHeader121, Me.ColumnHeader122, Me.ColumnHeader123, Me.ColumnHeader124, Me.ColumnHeader125, Me.ColumnHeader126})
        Me.lvNegocioAntAnt.FullRowSelect = True
        Me.lvNegocioAntAnt.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvNegocioAntAnt.HideSelection = False
        Me.lvNegocioAntAnt.Location = New System.Drawing.Point(168, 3)
        Me.lvNegocioAntAnt.MultiSelect = False
        Me.lvNegocioAntAnt.Name = "lvNegocioAntAnt"
        Me.lvNegocioAntAnt.Size = New System.Drawing.Size(410, 122)
        Me.lvNegocioAntAnt.TabIndex = 38
        Me.lvNegocioAntAnt.UseCompatibleStateImageBehavior = False
        Me.lvNegocioAntAnt.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader64
        '
        Me.ColumnHeader64.Text = "Tipo de Inversión"
        Me.ColumnHeader64.Width = 95
        '
        'ColumnHeader65
        '
        Me.ColumnHeader65.Text = "Nombre"
        Me.ColumnHeader65.Width = 100
        '
        'ColumnHeader66
        '
        Me.ColumnHeader66.Text = "Descripcion"
        Me.ColumnHeader66.Width = 150
        '
        'ColumnHeader67
        '
        Me.ColumnHeader67.Text = "Pueblo"
        '
        'ColumnHeader68
        '
        Me.ColumnHeader68.Text = "Pasivos Corrientes"
        Me.ColumnHeader68.Width = 100
        '
        'ColumnHeader69
        '
        Me.ColumnHeader69.Text = "Deudas a Largo Plazo"
        Me.ColumnHeader69.Width = 120
        '
        'ColumnHeader70
        '
        Me.ColumnHeader70.Text = "Ventas Netas"
        Me.ColumnHeader70.Width = 80
        '
        'ColumnHeader71
        '
        Me.ColumnHeader71.Text = "Gastos Operacionales"
        Me.ColumnHeader71.Width = 120
        '
        'ColumnHeader72
        '
        Me.ColumnHeader72.Text = "Costo de Ventas"
        Me.ColumnHeader72.Width = 90
        '
        'ColumnHeader73
        '
        Me.ColumnHeader73.Text = "Efectivo"
        '
        'ColumnHeader74
        '
        Me.ColumnHeader74.Text = "Certificados de Depósito"
        Me.ColumnHeader74.Width = 135
        '
        'ColumnHeader75
        '
        Me.ColumnHeader75.Text = "Cuentas por Cobrar"
        Me.ColumnHeader75.Width = 110
        '
        'ColumnHeader76
        '
        Me.ColumnHeader76.Text = "Instrumentos Negociables"
        Me.ColumnHeader76.Width = 135
        '
        'ColumnHeader77
        '
        Me.ColumnHeader77.Text = "Pólizas de Seguro"
        Me.ColumnHeader77.Width = 100
        '
        'ColumnHeader78
        '
        Me.ColumnHeader78.Text = "Muebles/Enseres"
        Me.ColumnHeader78.Width = 100
        '
        'ColumnHeader79
        '
        Me.ColumnHeader79.Text = "Vehículos de Motor"
        Me.ColumnHeader79.Width = 110
        '
        'ColumnHeader80
        '
        Me.ColumnHeader80.Text = "Inventario"
        Me.ColumnHeader80.Width = 70
        '
        'ColumnHeader81
        '
        Me.ColumnHeader81.Text = "Costos Pagados por Adelantado"
        Me.ColumnHeader81.Width = 170
        '
        'ColumnHeader82
        '
        Me.ColumnHeader82.Text = "Maquinaria/Equipo"
        Me.ColumnHeader82.Width = 110
        '
        'ColumnHeader83
        '
        Me.ColumnHeader83.Text = "Mejoras a la Propiedad"
        Me.ColumnHeader83.Width = 133
        '
        'ColumnHeader84
        '
        Me.ColumnHeader84.Text = "Edificio"
        '
        'ColumnHeader85
        '
        Me.ColumnHeader85.Text = "Otros Activos Corrientes"
        Me.ColumnHeader85.Width = 135
        '
        'ColumnHeader86
        '
        Me.ColumnHeader86.Text = "Otros Activos Equipo"
        Me.ColumnHeader86.Width = 120
        '
        'ColumnHeader87
        '
        Me.ColumnHeader87.Text = "Salarios"
        '
        'ColumnHeader88
        '
        Me.ColumnHeader88.Text = "Servicios prestados"
        '
        'ColumnHeader89
        '
        Me.ColumnHeader89.Text = "Renta"
        '
        'ColumnHeader90
        '
        Me.ColumnHeader90.Text = "Primas de Seguros"
        '
        'ColumnHeader91
        '
        Me.ColumnHeader91.Text = "Servicios de telecomunicaciones"
        '
        'ColumnHeader92
        '
        Me.ColumnHeader92.Text = "Servicios de internet y televisión"
        '
        'ColumnHeader93
        '
        Me.ColumnHeader93.Text = "Servicios combinado"
        '
        'ColumnHeader94
        '
        Me.ColumnHeader94.Text = "Anuncios"
        '
        'ColumnHeader95
        '
        Me.ColumnHeader95.Text = "Regalías"
        '
        'ColumnHeader96
        '
        Me.ColumnHeader96.Text = "Pagos de herramientas virtuales y suscripciones"
        '
        'ColumnHeader97
        '
        Me.ColumnHeader97.Text = "Cuotas de colegiación"
        '
        'ColumnHeader98
        '
        Me.ColumnHeader98.Text = "Cuotas de mantenimiento de condominio"
        '
        'ColumnHeader99
        '
        Me.ColumnHeader99.Text = "Pagos por indemnización judicial o extrajudicial"
        '
        'ColumnHeader100
        '
        Me.ColumnHeader100.Text = "Educación continua"
        '
        'ColumnHeader101
        '
        Me.ColumnHeader101.Text = "Intereses sobre deudas del negocio"
        '
        'ColumnHeader102
        '
        Me.ColumnHeader102.Text = "Contribuciones sobre la propiedad"
        '
        'ColumnHeader103
        '
        Me.ColumnHeader103.Text = "Otras contribuciones"
        '
        'ColumnHeader104
        '
        Me.ColumnHeader104.Text = "Póliza del CFSE"
        '
        'ColumnHeader105
        '
        Me.ColumnHeader105.Text = "IVU pagado"
        '
        'ColumnHeader106
        '
        Me.ColumnHeader106.Text = "Depreciación"
        '
        'ColumnHeader107
        '
        Me.ColumnHeader107.Text = "Agua y alcantarillado"
        '
        'ColumnHeader108
        '
        Me.ColumnHeader108.Text = "Planes de salud o accidentes"
        '
        'ColumnHeader109
        '
        Me.ColumnHeader109.Text = "Seguro Social Federal"
        '
        'ColumnHeader110
        '
        Me.ColumnHeader110.Text = "Seguro de desempleo"
        '
        'ColumnHeader111
        '
        Me.ColumnHeader111.Text = "Gastos de automóviles"
        '
        'ColumnHeader112
        '
        Me.ColumnHeader112.Text = "Otros gastos de vehículos de motor"
        '
        'ColumnHeader113
        '
        Me.ColumnHeader113.Text = "Reparaciones y mantenimiento"
        '
        'ColumnHeader51
        '
        Me.ColumnHeader51.Text = "Gastos de viaje"
        '
        'ColumnHeader157
        '
        Me.ColumnHeader157.Text = "Comida y Entretenimiento"
        '
        'ColumnHeader158
        '
        Me.ColumnHeader158.Text = "Materiales y efectos de oficina"
        '
        'ColumnHeader159
        '
        Me.ColumnHeader159.Text = "Materiales utilizados para el negocio"
        '
        'ColumnHeader160
        '
        Me.ColumnHeader160.Text = "Sellos, comprobantes y aranceles"
        '
        'ColumnHeader161
        '
        Me.ColumnHeader161.Text = "Cargo de envío y franqueo"
        '
        'ColumnHeader162
        '
        Me.ColumnHeader162.Text = "Uniformes"
        '
        'ColumnHeader163
        '
        Me.ColumnHeader163.Text = "Estacionamiento y peajes"
        '
        'ColumnHeader164
        '
        Me.ColumnHeader164.Text = "Gastos de oficina"
        '
        'ColumnHeader165
        '
        Me.ColumnHeader165.Text = "Cargos bancarios"
        '
        'ColumnHeader166
        '
        Me.ColumnHeader166.Text = "Deudas Incobrables"
        '
        'ColumnHeader167
        '
        Me.ColumnHeader167.Text = "Gastos de administración"
        '
        'ColumnHeader168
        '
        Me.ColumnHeader168.Text = "Donativos"
        '
        'ColumnHeader169
        '
        Me.ColumnHeader169.Text = "Otros gastos"
        '
        'ColumnHeader170
        '
        Me.ColumnHeader170.Text = "Ganancia/Pérdida en Venta de Activos"
        '
        'ColumnHeader115
        '
        Me.ColumnHeader115.Text = "Gasto Extra 1"
        '
        'ColumnHeader116
        '
        Me.ColumnHeader116.Text = "Cantidad"
        '
        'ColumnHeader117
        '
        Me.ColumnHeader117.Text = "Gasto Extra 2"
        '
        'ColumnHeader118
        '
        Me.ColumnHeader118.Text = "Cantidad"
        '
        'ColumnHeader119
        '
        Me.ColumnHeader119.Text = "Gasto Extra 3"
        '
        'ColumnHeader120
        '
        Me.ColumnHeader120.Text = "Cantidad"
        '
        'ColumnHeader121
        '
        Me.ColumnHeader121.Text = "Gasto Extra 4"
        '
        'ColumnHeader122
        '
        Me.ColumnHeader122.Text = "Cantidad"
        '
        'ColumnHeader123
        '
        Me.ColumnHeader123.Text = "Gasto Extra 5"
        '
        'ColumnHeader124
        '
        Me.ColumnHeader124.Text = "Cantidad"
        '
        'ColumnHeader125
        '
        Me.ColumnHeader125.Text = "Gasto Extra 6"
        '
        'ColumnHeader126
        '
        Me.ColumnHeader126.Text = "Cantidad"
        '
        'ColumnHeader114
        '
        Me.ColumnHeader114.Text = "Energía Eléctrica"
        '
        'ColumnHeader171
        '
        Me.ColumnHeader171.Text = "Energía Eléctrica"
        '
        'ColumnHeader172
        '
        Me.ColumnHeader172.Text = "Energía Eléctrica"
        '
        'frmNegocios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(613, 447)
        Me.Controls.Add(Me.tabAños)
        Me.Controls.Add(Me.cmdDetalleG)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbInformacion)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmNegocios"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmNegocios"
        Me.gbInformacion.ResumeLayout(False)
        Me.gbInformacion.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgActivos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.tabAños.ResumeLayout(False)
        Me.TabCorriente.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabAnt.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabAntAnt.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
