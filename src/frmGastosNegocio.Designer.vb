<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGastosNegocio
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGastosNegocio))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TabAñosGastos = New System.Windows.Forms.TabControl()
        Me.TabCorrienteGastos = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgGastos = New System.Windows.Forms.DataGridView()
        Me.Gasto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbOtrosGastos = New System.Windows.Forms.GroupBox()
        Me.nudGasto6 = New System.Windows.Forms.NumericUpDown()
        Me.txtGasto6 = New System.Windows.Forms.TextBox()
        Me.nudGasto5 = New System.Windows.Forms.NumericUpDown()
        Me.txtGasto5 = New System.Windows.Forms.TextBox()
        Me.nudGasto4 = New System.Windows.Forms.NumericUpDown()
        Me.txtGasto4 = New System.Windows.Forms.TextBox()
        Me.nudGasto3 = New System.Windows.Forms.NumericUpDown()
        Me.txtGasto3 = New System.Windows.Forms.TextBox()
        Me.nudGasto2 = New System.Windows.Forms.NumericUpDown()
        Me.txtGasto2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nudGasto1 = New System.Windows.Forms.NumericUpDown()
        Me.txtGasto1 = New System.Windows.Forms.TextBox()
        Me.TabAntGastos = New System.Windows.Forms.TabPage()
        Me.gbOtrosGastoAnt = New System.Windows.Forms.GroupBox()
        Me.nudGastoAnt6 = New System.Windows.Forms.NumericUpDown()
        Me.txtGastoAnt6 = New System.Windows.Forms.TextBox()
        Me.nudGastoAnt5 = New System.Windows.Forms.NumericUpDown()
        Me.txtGastoAnt5 = New System.Windows.Forms.TextBox()
        Me.nudGastoAnt4 = New System.Windows.Forms.NumericUpDown()
        Me.txtGastoAnt4 = New System.Windows.Forms.TextBox()
        Me.nudGastoAnt3 = New System.Windows.Forms.NumericUpDown()
        Me.txtGastoAnt3 = New System.Windows.Forms.TextBox()
        Me.nudGastoAnt2 = New System.Windows.Forms.NumericUpDown()
        Me.txtGastoAnt2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.nudGastoAnt1 = New System.Windows.Forms.NumericUpDown()
        Me.txtGastoAnt1 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.dgGastoAnt = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabAntAntGastos = New System.Windows.Forms.TabPage()
        Me.gbOtrosGastoAntAnt = New System.Windows.Forms.GroupBox()
        Me.nudGastoAntAnt6 = New System.Windows.Forms.NumericUpDown()
        Me.txtGastoAntAnt6 = New System.Windows.Forms.TextBox()
        Me.nudGastoAntAnt5 = New System.Windows.Forms.NumericUpDown()
        Me.txtGastoAntAnt5 = New System.Windows.Forms.TextBox()
        Me.nudGastoAntAnt4 = New System.Windows.Forms.NumericUpDown()
        Me.txtGastoAntAnt4 = New System.Windows.Forms.TextBox()
        Me.nudGastoAntAnt3 = New System.Windows.Forms.NumericUpDown()
        Me.txtGastoAntAnt3 = New System.Windows.Forms.TextBox()
        Me.nudGastoAntAnt2 = New System.Windows.Forms.NumericUpDown()
        Me.txtGastoAntAnt2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.nudGastoAntAnt1 = New System.Windows.Forms.NumericUpDown()
        Me.txtGastoAntAnt1 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.dgGastoAntAnt = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdSubmit = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.TabAñosGastos.SuspendLayout()
        Me.TabCorrienteGastos.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgGastos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbOtrosGastos.SuspendLayout()
        CType(Me.nudGasto6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGasto5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGasto4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGasto3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGasto2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGasto1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabAntGastos.SuspendLayout()
        Me.gbOtrosGastoAnt.SuspendLayout()
        CType(Me.nudGastoAnt6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGastoAnt5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGastoAnt4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGastoAnt3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGastoAnt2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGastoAnt1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgGastoAnt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabAntAntGastos.SuspendLayout()
        Me.gbOtrosGastoAntAnt.SuspendLayout()
        CType(Me.nudGastoAntAnt6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGastoAntAnt5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGastoAntAnt4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGastoAntAnt3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGastoAntAnt2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGastoAntAnt1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.dgGastoAntAnt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.TabAñosGastos)
        Me.Panel1.Controls.Add(Me.cmdSubmit)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(683, 357)
        Me.Panel1.TabIndex = 0
        '
        'TabAñosGastos
        '
        Me.TabAñosGastos.Controls.Add(Me.TabCorrienteGastos)
        Me.TabAñosGastos.Controls.Add(Me.TabAntGastos)
        Me.TabAñosGastos.Controls.Add(Me.TabAntAntGastos)
        Me.TabAñosGastos.Location = New System.Drawing.Point(14, 10)
        Me.TabAñosGastos.Name = "TabAñosGastos"
        Me.TabAñosGastos.SelectedIndex = 0
        Me.TabAñosGastos.Size = New System.Drawing.Size(653, 279)
        Me.TabAñosGastos.TabIndex = 42
        '
        'TabCorrienteGastos
        '
        Me.TabCorrienteGastos.Controls.Add(Me.GroupBox1)
        Me.TabCorrienteGastos.Controls.Add(Me.gbOtrosGastos)
        Me.TabCorrienteGastos.Location = New System.Drawing.Point(4, 22)
        Me.TabCorrienteGastos.Name = "TabCorrienteGastos"
        Me.TabCorrienteGastos.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabCorrienteGastos.Size = New System.Drawing.Size(645, 253)
        Me.TabCorrienteGastos.TabIndex = 0
        Me.TabCorrienteGastos.Text = "2025"
        Me.TabCorrienteGastos.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dgGastos)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(3, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(392, 236)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Gastos Operacionales"
        '
        'dgGastos
        '
        Me.dgGastos.AllowUserToAddRows = False
        Me.dgGastos.AllowUserToDeleteRows = False
        Me.dgGastos.AllowUserToResizeColumns = False
        Me.dgGastos.AllowUserToResizeRows = False
        Me.dgGastos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.dgGastos.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgGastos.BackgroundColor = System.Drawing.Color.White
        Me.dgGastos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgGastos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgGastos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Gasto, Me.Cantidad})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.NullValue = "0"
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgGastos.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgGastos.Location = New System.Drawing.Point(6, 19)
        Me.dgGastos.MultiSelect = False
        Me.dgGastos.Name = "dgGastos"
        Me.dgGastos.RowHeadersVisible = False
        Me.dgGastos.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgGastos.Size = New System.Drawing.Size(380, 198)
        Me.dgGastos.TabIndex = 2
        '
        'Gasto
        '
        Me.Gasto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Gasto.HeaderText = "Gasto"
        Me.Gasto.Name = "Gasto"
        Me.Gasto.ReadOnly = True
        Me.Gasto.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Gasto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Gasto.Width = 46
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
        'gbOtrosGastos
        '
        Me.gbOtrosGastos.Controls.Add(Me.nudGasto6)
        Me.gbOtrosGastos.Controls.Add(Me.txtGasto6)
        Me.gbOtrosGastos.Controls.Add(Me.nudGasto5)
        Me.gbOtrosGastos.Controls.Add(Me.txtGasto5)
        Me.gbOtrosGastos.Controls.Add(Me.nudGasto4)
        Me.gbOtrosGastos.Controls.Add(Me.txtGasto4)
        Me.gbOtrosGastos.Controls.Add(Me.nudGasto3)
        Me.gbOtrosGastos.Controls.Add(Me.txtGasto3)
        Me.gbOtrosGastos.Controls.Add(Me.nudGasto2)
        Me.gbOtrosGastos.Controls.Add(Me.txtGasto2)
        Me.gbOtrosGastos.Controls.Add(Me.Label2)
        Me.gbOtrosGastos.Controls.Add(Me.Label1)
        Me.gbOtrosGastos.Controls.Add(Me.nudGasto1)
        Me.gbOtrosGastos.Controls.Add(Me.txtGasto1)
        Me.gbOtrosGastos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbOtrosGastos.Location = New System.Drawing.Point(401, 6)
        Me.gbOtrosGastos.Name = "gbOtrosGastos"
        Me.gbOtrosGastos.Size = New System.Drawing.Size(243, 202)
        Me.gbOtrosGastos.TabIndex = 41
        Me.gbOtrosGastos.TabStop = False
        Me.gbOtrosGastos.Text = "Otros Gastos"
        '
        'nudGasto6
        '
        Me.nudGasto6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudGasto6.Location = New System.Drawing.Point(165, 164)
        Me.nudGasto6.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudGasto6.Name = "nudGasto6"
        Me.nudGasto6.Size = New System.Drawing.Size(72, 20)
        Me.nudGasto6.TabIndex = 54
        '
        'txtGasto6
        '
        Me.txtGasto6.Location = New System.Drawing.Point(9, 164)
        Me.txtGasto6.Name = "txtGasto6"
        Me.txtGasto6.Size = New System.Drawing.Size(150, 20)
        Me.txtGasto6.TabIndex = 53
        '
        'nudGasto5
        '
        Me.nudGasto5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudGasto5.Location = New System.Drawing.Point(165, 138)
        Me.nudGasto5.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudGasto5.Name = "nudGasto5"
        Me.nudGasto5.Size = New System.Drawing.Size(72, 20)
        Me.nudGasto5.TabIndex = 52
        '
        'txtGasto5
        '
        Me.txtGasto5.Location = New System.Drawing.Point(9, 138)
        Me.txtGasto5.Name = "txtGasto5"
        Me.txtGasto5.Size = New System.Drawing.Size(150, 20)
        Me.txtGasto5.TabIndex = 51
        '
        'nudGasto4
        '
        Me.nudGasto4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudGasto4.Location = New System.Drawing.Point(165, 112)
        Me.nudGasto4.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudGasto4.Name = "nudGasto4"
        Me.nudGasto4.Size = New System.Drawing.Size(72, 20)
        Me.nudGasto4.TabIndex = 50
        '
        'txtGasto4
        '
        Me.txtGasto4.Location = New System.Drawing.Point(9, 112)
        Me.txtGasto4.Name = "txtGasto4"
        Me.txtGasto4.Size = New System.Drawing.Size(150, 20)
        Me.txtGasto4.TabIndex = 49
        '
        'nudGasto3
        '
        Me.nudGasto3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudGasto3.Location = New System.Drawing.Point(165, 86)
        Me.nudGasto3.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudGasto3.Name = "nudGasto3"
        Me.nudGasto3.Size = New System.Drawing.Size(72, 20)
        Me.nudGasto3.TabIndex = 48
        '
        'txtGasto3
        '
        Me.txtGasto3.Location = New System.Drawing.Point(9, 86)
        Me.txtGasto3.Name = "txtGasto3"
        Me.txtGasto3.Size = New System.Drawing.Size(150, 20)
        Me.txtGasto3.TabIndex = 47
        '
        'nudGasto2
        '
        Me.nudGasto2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudGasto2.Location = New System.Drawing.Point(165, 60)
        Me.nudGasto2.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudGasto2.Name = "nudGasto2"
        Me.nudGasto2.Size = New System.Drawing.Size(72, 20)
        Me.nudGasto2.TabIndex = 46
        '
        'txtGasto2
        '
        Me.txtGasto2.Location = New System.Drawing.Point(9, 60)
        Me.txtGasto2.Name = "txtGasto2"
        Me.txtGasto2.Size = New System.Drawing.Size(150, 20)
        Me.txtGasto2.TabIndex = 45
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(162, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 44
        Me.Label2.Text = "Cantidad:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "Descripción:"
        '
        'nudGasto1
        '
        Me.nudGasto1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudGasto1.Location = New System.Drawing.Point(165, 35)
        Me.nudGasto1.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudGasto1.Name = "nudGasto1"
        Me.nudGasto1.Size = New System.Drawing.Size(72, 20)
        Me.nudGasto1.TabIndex = 42
        '
        'txtGasto1
        '
        Me.txtGasto1.Location = New System.Drawing.Point(9, 35)
        Me.txtGasto1.Name = "txtGasto1"
        Me.txtGasto1.Size = New System.Drawing.Size(150, 20)
        Me.txtGasto1.TabIndex = 39
        '
        'TabAntGastos
        '
        Me.TabAntGastos.Controls.Add(Me.gbOtrosGastoAnt)
        Me.TabAntGastos.Controls.Add(Me.GroupBox3)
        Me.TabAntGastos.Location = New System.Drawing.Point(4, 22)
        Me.TabAntGastos.Name = "TabAntGastos"
        Me.TabAntGastos.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabAntGastos.Size = New System.Drawing.Size(645, 253)
        Me.TabAntGastos.TabIndex = 1
        Me.TabAntGastos.Text = "2024"
        Me.TabAntGastos.UseVisualStyleBackColor = True
        '
        'gbOtrosGastoAnt
        '
        Me.gbOtrosGastoAnt.Controls.Add(Me.nudGastoAnt6)
        Me.gbOtrosGastoAnt.Controls.Add(Me.txtGastoAnt6)
        Me.gbOtrosGastoAnt.Controls.Add(Me.nudGastoAnt5)
        Me.gbOtrosGastoAnt.Controls.Add(Me.txtGastoAnt5)
        Me.gbOtrosGastoAnt.Controls.Add(Me.nudGastoAnt4)
        Me.gbOtrosGastoAnt.Controls.Add(Me.txtGastoAnt4)
        Me.gbOtrosGastoAnt.Controls.Add(Me.nudGastoAnt3)
        Me.gbOtrosGastoAnt.Controls.Add(Me.txtGastoAnt3)
        Me.gbOtrosGastoAnt.Controls.Add(Me.nudGastoAnt2)
        Me.gbOtrosGastoAnt.Controls.Add(Me.txtGastoAnt2)
        Me.gbOtrosGastoAnt.Controls.Add(Me.Label3)
        Me.gbOtrosGastoAnt.Controls.Add(Me.Label4)
        Me.gbOtrosGastoAnt.Controls.Add(Me.nudGastoAnt1)
        Me.gbOtrosGastoAnt.Controls.Add(Me.txtGastoAnt1)
        Me.gbOtrosGastoAnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbOtrosGastoAnt.Location = New System.Drawing.Point(401, 6)
        Me.gbOtrosGastoAnt.Name = "gbOtrosGastoAnt"
        Me.gbOtrosGastoAnt.Size = New System.Drawing.Size(243, 202)
        Me.gbOtrosGastoAnt.TabIndex = 42
        Me.gbOtrosGastoAnt.TabStop = False
        Me.gbOtrosGastoAnt.Text = "Otros Gastos"
        '
        'nudGastoAnt6
        '
        Me.nudGastoAnt6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudGastoAnt6.Location = New System.Drawing.Point(165, 164)
        Me.nudGastoAnt6.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudGastoAnt6.Name = "nudGastoAnt6"
        Me.nudGastoAnt6.Size = New System.Drawing.Size(72, 20)
        Me.nudGastoAnt6.TabIndex = 54
        '
        'txtGastoAnt6
        '
        Me.txtGastoAnt6.Location = New System.Drawing.Point(9, 164)
        Me.txtGastoAnt6.Name = "txtGastoAnt6"
        Me.txtGastoAnt6.Size = New System.Drawing.Size(150, 20)
        Me.txtGastoAnt6.TabIndex = 53
        '
        'nudGastoAnt5
        '
        Me.nudGastoAnt5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudGastoAnt5.Location = New System.Drawing.Point(165, 138)
        Me.nudGastoAnt5.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudGastoAnt5.Name = "nudGastoAnt5"
        Me.nudGastoAnt5.Size = New System.Drawing.Size(72, 20)
        Me.nudGastoAnt5.TabIndex = 52
        '
        'txtGastoAnt5
        '
        Me.txtGastoAnt5.Location = New System.Drawing.Point(9, 138)
        Me.txtGastoAnt5.Name = "txtGastoAnt5"
        Me.txtGastoAnt5.Size = New System.Drawing.Size(150, 20)
        Me.txtGastoAnt5.TabIndex = 51
        '
        'nudGastoAnt4
        '
        Me.nudGastoAnt4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudGastoAnt4.Location = New System.Drawing.Point(165, 112)
        Me.nudGastoAnt4.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudGastoAnt4.Name = "nudGastoAnt4"
        Me.nudGastoAnt4.Size = New System.Drawing.Size(72, 20)
        Me.nudGastoAnt4.TabIndex = 50
        '
        'txtGastoAnt4
        '
        Me.txtGastoAnt4.Location = New System.Drawing.Point(9, 112)
        Me.txtGastoAnt4.Name = "txtGastoAnt4"
        Me.txtGastoAnt4.Size = New System.Drawing.Size(150, 20)
        Me.txtGastoAnt4.TabIndex = 49
        '
        'nudGastoAnt3
        '
        Me.nudGastoAnt3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudGastoAnt3.Location = New System.Drawing.Point(165, 86)
        Me.nudGastoAnt3.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudGastoAnt3.Name = "nudGastoAnt3"
        Me.nudGastoAnt3.Size = New System.Drawing.Size(72, 20)
        Me.nudGastoAnt3.TabIndex = 48
        '
        'txtGastoAnt3
        '
        Me.txtGastoAnt3.Location = New System.Drawing.Point(9, 86)
        Me.txtGastoAnt3.Name = "txtGastoAnt3"
        Me.txtGastoAnt3.Size = New System.Drawing.Size(150, 20)
        Me.txtGastoAnt3.TabIndex = 47
        '
        'nudGastoAnt2
        '
        Me.nudGastoAnt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudGastoAnt2.Location = New System.Drawing.Point(165, 60)
        Me.nudGastoAnt2.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudGastoAnt2.Name = "nudGastoAnt2"
        Me.nudGastoAnt2.Size = New System.Drawing.Size(72, 20)
        Me.nudGastoAnt2.TabIndex = 46
        '
        'txtGastoAnt2
        '
        Me.txtGastoAnt2.Location = New System.Drawing.Point(9, 60)
        Me.txtGastoAnt2.Name = "txtGastoAnt2"
        Me.txtGastoAnt2.Size = New System.Drawing.Size(150, 20)
        Me.txtGastoAnt2.TabIndex = 45
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(162, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "Cantidad:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "Descripción:"
        '
        'nudGastoAnt1
        '
        Me.nudGastoAnt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudGastoAnt1.Location = New System.Drawing.Point(165, 35)
        Me.nudGastoAnt1.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudGastoAnt1.Name = "nudGastoAnt1"
        Me.nudGastoAnt1.Size = New System.Drawing.Size(72, 20)
        Me.nudGastoAnt1.TabIndex = 42
        '
        'txtGastoAnt1
        '
        Me.txtGastoAnt1.Location = New System.Drawing.Point(9, 35)
        Me.txtGastoAnt1.Name = "txtGastoAnt1"
        Me.txtGastoAnt1.Size = New System.Drawing.Size(150, 20)
        Me.txtGastoAnt1.TabIndex = 39
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.dgGastoAnt)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(3, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(392, 236)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Gastos Operacionales"
        '
        'dgGastoAnt
        '
        Me.dgGastoAnt.AllowUserToAddRows = False
        Me.dgGastoAnt.AllowUserToDeleteRows = False
        Me.dgGastoAnt.AllowUserToResizeColumns = False
        Me.dgGastoAnt.AllowUserToResizeRows = False
        Me.dgGastoAnt.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.dgGastoAnt.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgGastoAnt.BackgroundColor = System.Drawing.Color.White
        Me.dgGastoAnt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgGastoAnt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgGastoAnt.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.NullValue = "0"
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgGastoAnt.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgGastoAnt.Location = New System.Drawing.Point(6, 19)
        Me.dgGastoAnt.MultiSelect = False
        Me.dgGastoAnt.Name = "dgGastoAnt"
        Me.dgGastoAnt.RowHeadersVisible = False
        Me.dgGastoAnt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgGastoAnt.Size = New System.Drawing.Size(380, 198)
        Me.dgGastoAnt.TabIndex = 2
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn1.HeaderText = "Gasto"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 46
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
        'TabAntAntGastos
        '
        Me.TabAntAntGastos.Controls.Add(Me.gbOtrosGastoAntAnt)
        Me.TabAntAntGastos.Controls.Add(Me.GroupBox4)
        Me.TabAntAntGastos.Location = New System.Drawing.Point(4, 22)
        Me.TabAntAntGastos.Name = "TabAntAntGastos"
        Me.TabAntAntGastos.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabAntAntGastos.Size = New System.Drawing.Size(645, 253)
        Me.TabAntAntGastos.TabIndex = 2
        Me.TabAntAntGastos.Text = "2023"
        Me.TabAntAntGastos.UseVisualStyleBackColor = True
        '
        'gbOtrosGastoAntAnt
        '
        Me.gbOtrosGastoAntAnt.Controls.Add(Me.nudGastoAntAnt6)
        Me.gbOtrosGastoAntAnt.Controls.Add(Me.txtGastoAntAnt6)
        Me.gbOtrosGastoAntAnt.Controls.Add(Me.nudGastoAntAnt5)
        Me.gbOtrosGastoAntAnt.Controls.Add(Me.txtGastoAntAnt5)
        Me.gbOtrosGastoAntAnt.Controls.Add(Me.nudGastoAntAnt4)
        Me.gbOtrosGastoAntAnt.Controls.Add(Me.txtGastoAntAnt4)
        Me.gbOtrosGastoAntAnt.Controls.Add(Me.nudGastoAntAnt3)
        Me.gbOtrosGastoAntAnt.Controls.Add(Me.txtGastoAntAnt3)
        Me.gbOtrosGastoAntAnt.Controls.Add(Me.nudGastoAntAnt2)
        Me.gbOtrosGastoAntAnt.Controls.Add(Me.txtGastoAntAnt2)
        Me.gbOtrosGastoAntAnt.Controls.Add(Me.Label5)
        Me.gbOtrosGastoAntAnt.Controls.Add(Me.Label6)
        Me.gbOtrosGastoAntAnt.Controls.Add(Me.nudGastoAntAnt1)
        Me.gbOtrosGastoAntAnt.Controls.Add(Me.txtGastoAntAnt1)
        Me.gbOtrosGastoAntAnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbOtrosGastoAntAnt.Location = New System.Drawing.Point(401, 6)
        Me.gbOtrosGastoAntAnt.Name = "gbOtrosGastoAntAnt"
        Me.gbOtrosGastoAntAnt.Size = New System.Drawing.Size(243, 202)
        Me.gbOtrosGastoAntAnt.TabIndex = 42
        Me.gbOtrosGastoAntAnt.TabStop = False
        Me.gbOtrosGastoAntAnt.Text = "Otros Gastos"
        '
        'nudGastoAntAnt6
        '
        Me.nudGastoAntAnt6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudGastoAntAnt6.Location = New System.Drawing.Point(165, 164)
        Me.nudGastoAntAnt6.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudGastoAntAnt6.Name = "nudGastoAntAnt6"
        Me.nudGastoAntAnt6.Size = New System.Drawing.Size(72, 20)
        Me.nudGastoAntAnt6.TabIndex = 54
        '
        'txtGastoAntAnt6
        '
        Me.txtGastoAntAnt6.Location = New System.Drawing.Point(9, 164)
        Me.txtGastoAntAnt6.Name = "txtGastoAntAnt6"
        Me.txtGastoAntAnt6.Size = New System.Drawing.Size(150, 20)
        Me.txtGastoAntAnt6.TabIndex = 53
        '
        'nudGastoAntAnt5
        '
        Me.nudGastoAntAnt5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudGastoAntAnt5.Location = New System.Drawing.Point(165, 138)
        Me.nudGastoAntAnt5.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudGastoAntAnt5.Name = "nudGastoAntAnt5"
        Me.nudGastoAntAnt5.Size = New System.Drawing.Size(72, 20)
        Me.nudGastoAntAnt5.TabIndex = 52
        '
        'txtGastoAntAnt5
        '
        Me.txtGastoAntAnt5.Location = New System.Drawing.Point(9, 138)
        Me.txtGastoAntAnt5.Name = "txtGastoAntAnt5"
        Me.txtGastoAntAnt5.Size = New System.Drawing.Size(150, 20)
        Me.txtGastoAntAnt5.TabIndex = 51
        '
        'nudGastoAntAnt4
        '
        Me.nudGastoAntAnt4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudGastoAntAnt4.Location = New System.Drawing.Point(165, 112)
        Me.nudGastoAntAnt4.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudGastoAntAnt4.Name = "nudGastoAntAnt4"
        Me.nudGastoAntAnt4.Size = New System.Drawing.Size(72, 20)
        Me.nudGastoAntAnt4.TabIndex = 50
        '
        'txtGastoAntAnt4
        '
        Me.txtGastoAntAnt4.Location = New System.Drawing.Point(9, 112)
        Me.txtGastoAntAnt4.Name = "txtGastoAntAnt4"
        Me.txtGastoAntAnt4.Size = New System.Drawing.Size(150, 20)
        Me.txtGastoAntAnt4.TabIndex = 49
        '
        'nudGastoAntAnt3
        '
        Me.nudGastoAntAnt3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudGastoAntAnt3.Location = New System.Drawing.Point(165, 86)
        Me.nudGastoAntAnt3.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudGastoAntAnt3.Name = "nudGastoAntAnt3"
        Me.nudGastoAntAnt3.Size = New System.Drawing.Size(72, 20)
        Me.nudGastoAntAnt3.TabIndex = 48
        '
        'txtGastoAntAnt3
        '
        Me.txtGastoAntAnt3.Location = New System.Drawing.Point(9, 86)
        Me.txtGastoAntAnt3.Name = "txtGastoAntAnt3"
        Me.txtGastoAntAnt3.Size = New System.Drawing.Size(150, 20)
        Me.txtGastoAntAnt3.TabIndex = 47
        '
        'nudGastoAntAnt2
        '
        Me.nudGastoAntAnt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudGastoAntAnt2.Location = New System.Drawing.Point(165, 60)
        Me.nudGastoAntAnt2.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudGastoAntAnt2.Name = "nudGastoAntAnt2"
        Me.nudGastoAntAnt2.Size = New System.Drawing.Size(72, 20)
        Me.nudGastoAntAnt2.TabIndex = 46
        '
        'txtGastoAntAnt2
        '
        Me.txtGastoAntAnt2.Location = New System.Drawing.Point(9, 60)
        Me.txtGastoAntAnt2.Name = "txtGastoAntAnt2"
        Me.txtGastoAntAnt2.Size = New System.Drawing.Size(150, 20)
        Me.txtGastoAntAnt2.TabIndex = 45
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(162, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 13)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Cantidad:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 13)
        Me.Label6.TabIndex = 43
        Me.Label6.Text = "Descripción:"
        '
        'nudGastoAntAnt1
        '
        Me.nudGastoAntAnt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudGastoAntAnt1.Location = New System.Drawing.Point(165, 35)
        Me.nudGastoAntAnt1.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudGastoAntAnt1.Name = "nudGastoAntAnt1"
        Me.nudGastoAntAnt1.Size = New System.Drawing.Size(72, 20)
        Me.nudGastoAntAnt1.TabIndex = 42
        '
        'txtGastoAntAnt1
        '
        Me.txtGastoAntAnt1.Location = New System.Drawing.Point(9, 35)
        Me.txtGastoAntAnt1.Name = "txtGastoAntAnt1"
        Me.txtGastoAntAnt1.Size = New System.Drawing.Size(150, 20)
        Me.txtGastoAntAnt1.TabIndex = 39
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.dgGastoAntAnt)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(3, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(392, 236)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Gastos Operacionales"
        '
        'dgGastoAntAnt
        '
        Me.dgGastoAntAnt.AllowUserToAddRows = False
        Me.dgGastoAntAnt.AllowUserToDeleteRows = False
        Me.dgGastoAntAnt.AllowUserToResizeColumns = False
        Me.dgGastoAntAnt.AllowUserToResizeRows = False
        Me.dgGastoAntAnt.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.dgGastoAntAnt.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgGastoAntAnt.BackgroundColor = System.Drawing.Color.White
        Me.dgGastoAntAnt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgGastoAntAnt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgGastoAntAnt.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.NullValue = "0"
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgGastoAntAnt.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgGastoAntAnt.Location = New System.Drawing.Point(6, 19)
        Me.dgGastoAntAnt.MultiSelect = False
        Me.dgGastoAntAnt.Name = "dgGastoAntAnt"
        Me.dgGastoAntAnt.RowHeadersVisible = False
        Me.dgGastoAntAnt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgGastoAntAnt.Size = New System.Drawing.Size(380, 198)
        Me.dgGastoAntAnt.TabIndex = 2
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn3.HeaderText = "Gasto"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 46
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle6.NullValue = "0"
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn4.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 63
        '
        'cmdSubmit
        '
        Me.cmdSubmit.Image = My.Resources.Resources.Ok_icon
        Me.cmdSubmit.Location = New System.Drawing.Point(615, 293)
        Me.cmdSubmit.Name = "cmdSubmit"
        Me.cmdSubmit.Size = New System.Drawing.Size(51, 49)
        Me.cmdSubmit.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.cmdSubmit, "Aceptar")
        Me.cmdSubmit.UseVisualStyleBackColor = False
        '
        'frmGastosNegocio
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(708, 381)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmGastosNegocio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.TabAñosGastos.ResumeLayout(False)
        Me.TabCorrienteGastos.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgGastos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbOtrosGastos.ResumeLayout(False)
        Me.gbOtrosGastos.PerformLayout()
        CType(Me.nudGasto6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGasto5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGasto4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGasto3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGasto2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGasto1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabAntGastos.ResumeLayout(False)
        Me.gbOtrosGastoAnt.ResumeLayout(False)
        Me.gbOtrosGastoAnt.PerformLayout()
        CType(Me.nudGastoAnt6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGastoAnt5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGastoAnt4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGastoAnt3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGastoAnt2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGastoAnt1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.dgGastoAnt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabAntAntGastos.ResumeLayout(False)
        Me.gbOtrosGastoAntAnt.ResumeLayout(False)
        Me.gbOtrosGastoAntAnt.PerformLayout()
        CType(Me.nudGastoAntAnt6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGastoAntAnt5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGastoAntAnt4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGastoAntAnt3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGastoAntAnt2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGastoAntAnt1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.dgGastoAntAnt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dgGastos As System.Windows.Forms.DataGridView
    Friend WithEvents Gasto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdSubmit As System.Windows.Forms.Button
    Friend WithEvents gbOtrosGastos As System.Windows.Forms.GroupBox
    Friend WithEvents txtGasto1 As System.Windows.Forms.TextBox
    Friend WithEvents nudGasto1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudGasto6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtGasto6 As System.Windows.Forms.TextBox
    Friend WithEvents nudGasto5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtGasto5 As System.Windows.Forms.TextBox
    Friend WithEvents nudGasto4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtGasto4 As System.Windows.Forms.TextBox
    Friend WithEvents nudGasto3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtGasto3 As System.Windows.Forms.TextBox
    Friend WithEvents nudGasto2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtGasto2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabAñosGastos As System.Windows.Forms.TabControl
    Friend WithEvents TabCorrienteGastos As System.Windows.Forms.TabPage
    Friend WithEvents TabAntGastos As System.Windows.Forms.TabPage
    Friend WithEvents gbOtrosGastoAnt As System.Windows.Forms.GroupBox
    Friend WithEvents nudGastoAnt6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtGastoAnt6 As System.Windows.Forms.TextBox
    Friend WithEvents nudGastoAnt5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtGastoAnt5 As System.Windows.Forms.TextBox
    Friend WithEvents nudGastoAnt4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtGastoAnt4 As System.Windows.Forms.TextBox
    Friend WithEvents nudGastoAnt3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtGastoAnt3 As System.Windows.Forms.TextBox
    Friend WithEvents nudGastoAnt2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtGastoAnt2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nudGastoAnt1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtGastoAnt1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents dgGastoAnt As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabAntAntGastos As System.Windows.Forms.TabPage
    Friend WithEvents gbOtrosGastoAntAnt As System.Windows.Forms.GroupBox
    Friend WithEvents nudGastoAntAnt6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtGastoAntAnt6 As System.Windows.Forms.TextBox
    Friend WithEvents nudGastoAntAnt5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtGastoAntAnt5 As System.Windows.Forms.TextBox
    Friend WithEvents nudGastoAntAnt4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtGastoAntAnt4 As System.Windows.Forms.TextBox
    Friend WithEvents nudGastoAntAnt3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtGastoAntAnt3 As System.Windows.Forms.TextBox
    Friend WithEvents nudGastoAntAnt2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtGastoAntAnt2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents nudGastoAntAnt1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtGastoAntAnt1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents dgGastoAntAnt As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
