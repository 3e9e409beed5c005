<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInfoPersonal
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dtFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.apellido = New System.Windows.Forms.TextBox()
        Me.pueblo = New System.Windows.Forms.ComboBox()
        Me.saludo_sel = New System.Windows.Forms.ComboBox()
        Me.nombre_txt = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Saludo = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dgActivos = New System.Windows.Forms.DataGridView()
        Me.Activo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.dgPasivos = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbOA = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dtExp = New System.Windows.Forms.DateTimePicker()
        Me.nupPrecio = New System.Windows.Forms.NumericUpDown()
        Me.nupCantidad = New System.Windows.Forms.NumericUpDown()
        Me.txtNombreOA = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgActivos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgPasivos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbOA.SuspendLayout()
        CType(Me.nupPrecio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupCantidad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtFecha
        '
        Me.dtFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecha.Location = New System.Drawing.Point(476, 57)
        Me.dtFecha.MaxDate = New Date(2099, 12, 31, 0, 0, 0, 0)
        Me.dtFecha.MinDate = New Date(1876, 1, 1, 0, 0, 0, 0)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Size = New System.Drawing.Size(92, 20)
        Me.dtFecha.TabIndex = 5
        Me.dtFecha.Value = New Date(2010, 12, 31, 0, 0, 0, 0)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(473, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Fecha:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.apellido)
        Me.GroupBox1.Controls.Add(Me.pueblo)
        Me.GroupBox1.Controls.Add(Me.saludo_sel)
        Me.GroupBox1.Controls.Add(Me.nombre_txt)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Saludo)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(29, 15)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(427, 105)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Información Personal"
        '
        'apellido
        '
        Me.apellido.Location = New System.Drawing.Point(251, 46)
        Me.apellido.Name = "apellido"
        Me.apellido.Size = New System.Drawing.Size(162, 20)
        Me.apellido.TabIndex = 3
        '
        'pueblo
        '
        Me.pueblo.FormattingEnabled = True
        Me.pueblo.Items.AddRange(New Object() {"Adjuntas", "Aguada", "Aguadilla", "Aguas Buenas", "Aibonito", "Añasco", "Arecibo", "Arroyo", "Barceloneta", "Barranquitas", "Bayamón", "Cabo Rojo", "Caguas", "Camuy", "Canóvanas", "Carolina", "Cataño", "Cayey", "Ceiba", "Ciales", "Cidra", "Coamo", "Comerío", "Corozal", "Culebra", "Dorado", "Fajardo", "Florida", "Guánica", "Guayama", "Guayanilla", "Guaynabo", "Gurabo", "Hatillo", "Hormigueros", "Humacao", "Isabela", "Jayuya", "Juana Díaz", "Juncos", "Lajas", "Lares", "Las Marías", "Las Piedras", "Loiza", "Luquillo", "Manatí", "Maricao", "Maunabo", "Mayagüez", "Moca", "Morovis", "Naguabo", "Naranjito", "Orocovis", "Patillas", "Peñuelas", "Ponce", "Quebradillas", "Rincón", "Río Grande", "Sabana Grande", "Salinas", "San Germán", "San Juan", "San Lorenzo", "San Sebastián", "Santa Isabel", "Toa Alta", "Toa Baja", "Trujillo Alto", "Utuado", "Vega Alta", "Vega Baja", "Vieques", "Villalba", "Yabucoa", "Yauco"})
        Me.pueblo.Location = New System.Drawing.Point(74, 74)
        Me.pueblo.Name = "pueblo"
        Me.pueblo.Size = New System.Drawing.Size(99, 21)
        Me.pueblo.TabIndex = 4
        '
        'saludo_sel
        '
        Me.saludo_sel.FormattingEnabled = True
        Me.saludo_sel.Items.AddRange(New Object() {"CPA", "Dr.", "Dra.", "Ing.", "Lcda.", "Lcdo.", "Prof.", "Sr.", "Sra.", "Srta."})
        Me.saludo_sel.Location = New System.Drawing.Point(74, 18)
        Me.saludo_sel.Name = "saludo_sel"
        Me.saludo_sel.Size = New System.Drawing.Size(99, 21)
        Me.saludo_sel.TabIndex = 1
        '
        'nombre_txt
        '
        Me.nombre_txt.Location = New System.Drawing.Point(74, 46)
        Me.nombre_txt.Name = "nombre_txt"
        Me.nombre_txt.Size = New System.Drawing.Size(99, 20)
        Me.nombre_txt.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(18, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Pueblo :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(190, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Apellidos :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Nombre :"
        '
        'Saludo
        '
        Me.Saludo.AutoSize = True
        Me.Saludo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Saludo.Location = New System.Drawing.Point(18, 21)
        Me.Saludo.Name = "Saludo"
        Me.Saludo.Size = New System.Drawing.Size(46, 13)
        Me.Saludo.TabIndex = 0
        Me.Saludo.Text = "Saludo :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dgActivos)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(29, 130)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(292, 221)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Activos Corrientes"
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
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.NullValue = "0"
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgActivos.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgActivos.Location = New System.Drawing.Point(9, 29)
        Me.dgActivos.MultiSelect = False
        Me.dgActivos.Name = "dgActivos"
        Me.dgActivos.RowHeadersVisible = False
        Me.dgActivos.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgActivos.Size = New System.Drawing.Size(273, 186)
        Me.dgActivos.TabIndex = 0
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
        DataGridViewCellStyle10.NullValue = "0"
        Me.Cantidad.DefaultCellStyle = DataGridViewCellStyle10
        Me.Cantidad.HeaderText = "Cantidad"
        Me.Cantidad.Name = "Cantidad"
        Me.Cantidad.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Cantidad.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Cantidad.Width = 63
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.dgPasivos)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(327, 129)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(274, 221)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Pasivos Corrientes"
        '
        'dgPasivos
        '
        Me.dgPasivos.AllowUserToAddRows = False
        Me.dgPasivos.AllowUserToDeleteRows = False
        Me.dgPasivos.AllowUserToResizeColumns = False
        Me.dgPasivos.AllowUserToResizeRows = False
        Me.dgPasivos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.dgPasivos.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgPasivos.BackgroundColor = System.Drawing.Color.White
        Me.dgPasivos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgPasivos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPasivos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.NullValue = "0"
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgPasivos.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgPasivos.Location = New System.Drawing.Point(11, 32)
        Me.dgPasivos.MultiSelect = False
        Me.dgPasivos.Name = "dgPasivos"
        Me.dgPasivos.RowHeadersVisible = False
        Me.dgPasivos.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgPasivos.Size = New System.Drawing.Size(252, 145)
        Me.dgPasivos.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn1.HeaderText = "Pasivo"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 51
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle4.NullValue = "0"
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn2.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 63
        '
        'gbOA
        '
        Me.gbOA.Controls.Add(Me.Label8)
        Me.gbOA.Controls.Add(Me.dtExp)
        Me.gbOA.Controls.Add(Me.nupPrecio)
        Me.gbOA.Controls.Add(Me.nupCantidad)
        Me.gbOA.Controls.Add(Me.txtNombreOA)
        Me.gbOA.Controls.Add(Me.Label7)
        Me.gbOA.Controls.Add(Me.Label6)
        Me.gbOA.Controls.Add(Me.Label5)
        Me.gbOA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbOA.Location = New System.Drawing.Point(29, 356)
        Me.gbOA.Name = "gbOA"
        Me.gbOA.Size = New System.Drawing.Size(572, 74)
        Me.gbOA.TabIndex = 8
        Me.gbOA.TabStop = False
        Me.gbOA.Text = "Opciones de Acciones"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(437, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(31, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Exp :"
        '
        'dtExp
        '
        Me.dtExp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtExp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtExp.Location = New System.Drawing.Point(470, 36)
        Me.dtExp.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtExp.Name = "dtExp"
        Me.dtExp.Size = New System.Drawing.Size(92, 20)
        Me.dtExp.TabIndex = 19
        '
        'nupPrecio
        '
        Me.nupPrecio.DecimalPlaces = 1
        Me.nupPrecio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupPrecio.Location = New System.Drawing.Point(198, 36)
        Me.nupPrecio.Maximum = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.nupPrecio.Name = "nupPrecio"
        Me.nupPrecio.Size = New System.Drawing.Size(52, 20)
        Me.nupPrecio.TabIndex = 18
        '
        'nupCantidad
        '
        Me.nupCantidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupCantidad.Location = New System.Drawing.Point(71, 35)
        Me.nupCantidad.Maximum = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.nupCantidad.Name = "nupCantidad"
        Me.nupCantidad.Size = New System.Drawing.Size(68, 20)
        Me.nupCantidad.TabIndex = 17
        '
        'txtNombreOA
        '
        Me.txtNombreOA.Location = New System.Drawing.Point(323, 36)
        Me.txtNombreOA.Name = "txtNombreOA"
        Me.txtNombreOA.Size = New System.Drawing.Size(99, 20)
        Me.txtNombreOA.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(267, 39)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Nombre :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(151, 38)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Costo :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Cantidad :"
        '
        'frmInfoPersonal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(613, 447)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbOA)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtFecha)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmInfoPersonal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dgActivos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.dgPasivos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbOA.ResumeLayout(False)
        Me.gbOA.PerformLayout()
        CType(Me.nupPrecio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupCantidad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dtFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Saludo As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents apellido As System.Windows.Forms.TextBox
    Friend WithEvents pueblo As System.Windows.Forms.ComboBox
    Friend WithEvents saludo_sel As System.Windows.Forms.ComboBox
    Friend WithEvents nombre_txt As System.Windows.Forms.TextBox
    Friend WithEvents dgActivos As System.Windows.Forms.DataGridView
    Friend WithEvents Activo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgPasivos As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gbOA As System.Windows.Forms.GroupBox
    Friend WithEvents txtNombreOA As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents nupCantidad As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtExp As System.Windows.Forms.DateTimePicker
    Friend WithEvents nupPrecio As System.Windows.Forms.NumericUpDown

End Class
