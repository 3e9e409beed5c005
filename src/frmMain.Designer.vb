<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdNegocios = New System.Windows.Forms.Button()
        Me.cmdIngresos = New System.Windows.Forms.Button()
        Me.cmdDeudas = New System.Windows.Forms.Button()
        Me.cmdCapital = New System.Windows.Forms.Button()
        Me.cmdInfo = New System.Windows.Forms.Button()
        Me.mnuMain = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataPathToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.InformaciónDeLaCompañíaCompanyInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocumentosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CuestionarioDeEstadosFinancierosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EngagementLetterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FacturaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EspañolToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InglesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetalleDeIngresosYGastosDelNegocioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EspañolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InglésToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ObviZoWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.diaSave = New System.Windows.Forms.SaveFileDialog()
        Me.diaOpen = New System.Windows.Forms.OpenFileDialog()
        Me.Helpi = New System.Windows.Forms.HelpProvider()
        Me.cmdCreate = New System.Windows.Forms.Button()
        Me.cmdCrear = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolTipMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.mnuMain.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Panel1.Controls.Add(Me.cmdNegocios)
        Me.Panel1.Controls.Add(Me.cmdIngresos)
        Me.Panel1.Controls.Add(Me.cmdDeudas)
        Me.Panel1.Controls.Add(Me.cmdCapital)
        Me.Panel1.Controls.Add(Me.cmdInfo)
        Me.Panel1.Location = New System.Drawing.Point(0, 86)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(184, 451)
        Me.Panel1.TabIndex = 4
        '
        'cmdNegocios
        '
        Me.cmdNegocios.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdNegocios.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdNegocios.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.cmdNegocios.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNegocios.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNegocios.ForeColor = System.Drawing.Color.White
        Me.cmdNegocios.Location = New System.Drawing.Point(0, 93)
        Me.cmdNegocios.Name = "cmdNegocios"
        Me.cmdNegocios.Size = New System.Drawing.Size(184, 44)
        Me.cmdNegocios.TabIndex = 8
        Me.cmdNegocios.Text = "Negocios"
        Me.cmdNegocios.UseVisualStyleBackColor = False
        '
        'cmdIngresos
        '
        Me.cmdIngresos.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdIngresos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdIngresos.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdIngresos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.cmdIngresos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdIngresos.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIngresos.ForeColor = System.Drawing.Color.White
        Me.cmdIngresos.Location = New System.Drawing.Point(0, 183)
        Me.cmdIngresos.Name = "cmdIngresos"
        Me.cmdIngresos.Size = New System.Drawing.Size(184, 44)
        Me.cmdIngresos.TabIndex = 7
        Me.cmdIngresos.Text = "Ingresos"
        Me.cmdIngresos.UseVisualStyleBackColor = False
        '
        'cmdDeudas
        '
        Me.cmdDeudas.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdDeudas.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdDeudas.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.cmdDeudas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDeudas.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeudas.ForeColor = System.Drawing.Color.White
        Me.cmdDeudas.Location = New System.Drawing.Point(0, 138)
        Me.cmdDeudas.Name = "cmdDeudas"
        Me.cmdDeudas.Size = New System.Drawing.Size(184, 44)
        Me.cmdDeudas.TabIndex = 7
        Me.cmdDeudas.Text = "Deudas a Largo Plazo"
        Me.cmdDeudas.UseVisualStyleBackColor = False
        '
        'cmdCapital
        '
        Me.cmdCapital.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdCapital.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdCapital.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.cmdCapital.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCapital.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCapital.ForeColor = System.Drawing.Color.White
        Me.cmdCapital.Location = New System.Drawing.Point(0, 48)
        Me.cmdCapital.Name = "cmdCapital"
        Me.cmdCapital.Size = New System.Drawing.Size(184, 44)
        Me.cmdCapital.TabIndex = 6
        Me.cmdCapital.Text = "Activos de Capital"
        Me.cmdCapital.UseVisualStyleBackColor = False
        '
        'cmdInfo
        '
        Me.cmdInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdInfo.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.cmdInfo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.cmdInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfo.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfo.ForeColor = System.Drawing.Color.White
        Me.cmdInfo.Location = New System.Drawing.Point(0, 3)
        Me.cmdInfo.Name = "cmdInfo"
        Me.cmdInfo.Size = New System.Drawing.Size(184, 44)
        Me.cmdInfo.TabIndex = 5
        Me.cmdInfo.Text = "Información Personal"
        Me.cmdInfo.UseVisualStyleBackColor = False
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(797, 24)
        Me.mnuMain.TabIndex = 6
        Me.mnuMain.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.ToolStripSeparator1, Me.OpenToolStripMenuItem, Me.ToolStripSeparator2, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.NewToolStripMenuItem.Text = "Nuevo / New"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(209, 6)
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.OpenToolStripMenuItem.Text = "Abrir / Open..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(209, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.SaveToolStripMenuItem.Text = "Guardar / Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.SaveAsToolStripMenuItem.Text = "Guardar Como / Save As..."
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DataPathToolStripMenuItem, Me.ToolStripSeparator3, Me.InformaciónDeLaCompañíaCompanyInfoToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'DataPathToolStripMenuItem
        '
        Me.DataPathToolStripMenuItem.Name = "DataPathToolStripMenuItem"
        Me.DataPathToolStripMenuItem.Size = New System.Drawing.Size(312, 22)
        Me.DataPathToolStripMenuItem.Text = "Directorio por Defecto / Data Path"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(309, 6)
        '
        'InformaciónDeLaCompañíaCompanyInfoToolStripMenuItem
        '
        Me.InformaciónDeLaCompañíaCompanyInfoToolStripMenuItem.Name = "InformaciónDeLaCompañíaCompanyInfoToolStripMenuItem"
        Me.InformaciónDeLaCompañíaCompanyInfoToolStripMenuItem.Size = New System.Drawing.Size(312, 22)
        Me.InformaciónDeLaCompañíaCompanyInfoToolStripMenuItem.Text = "Información de la Compañía / Company Info"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DocumentosToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'DocumentosToolStripMenuItem
        '
        Me.DocumentosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CuestionarioDeEstadosFinancierosToolStripMenuItem, Me.EngagementLetterToolStripMenuItem, Me.FacturaToolStripMenuItem, Me.DetalleDeIngresosYGastosDelNegocioToolStripMenuItem})
        Me.DocumentosToolStripMenuItem.Name = "DocumentosToolStripMenuItem"
        Me.DocumentosToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.DocumentosToolStripMenuItem.Text = "Documentos"
        '
        'CuestionarioDeEstadosFinancierosToolStripMenuItem
        '
        Me.CuestionarioDeEstadosFinancierosToolStripMenuItem.Name = "CuestionarioDeEstadosFinancierosToolStripMenuItem"
        Me.CuestionarioDeEstadosFinancierosToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.CuestionarioDeEstadosFinancierosToolStripMenuItem.Text = "Cuestionario de Estados Financieros"
        '
        'EngagementLetterToolStripMenuItem
        '
        Me.EngagementLetterToolStripMenuItem.Name = "EngagementLetterToolStripMenuItem"
        Me.EngagementLetterToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.EngagementLetterToolStripMenuItem.Text = "Engagement Letter"
        '
        'FacturaToolStripMenuItem
        '
        Me.FacturaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EspañolToolStripMenuItem1, Me.InglesToolStripMenuItem})
        Me.FacturaToolStripMenuItem.Name = "FacturaToolStripMenuItem"
        Me.FacturaToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.FacturaToolStripMenuItem.Text = "Factura"
        '
        'EspañolToolStripMenuItem1
        '
        Me.EspañolToolStripMenuItem1.Name = "EspañolToolStripMenuItem1"
        Me.EspañolToolStripMenuItem1.Size = New System.Drawing.Size(115, 22)
        Me.EspañolToolStripMenuItem1.Text = "Español"
        '
        'InglesToolStripMenuItem
        '
        Me.InglesToolStripMenuItem.Name = "InglesToolStripMenuItem"
        Me.InglesToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.InglesToolStripMenuItem.Text = "Ingles"
        '
        'DetalleDeIngresosYGastosDelNegocioToolStripMenuItem
        '
        Me.DetalleDeIngresosYGastosDelNegocioToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EspañolToolStripMenuItem, Me.InglésToolStripMenuItem})
        Me.DetalleDeIngresosYGastosDelNegocioToolStripMenuItem.Name = "DetalleDeIngresosYGastosDelNegocioToolStripMenuItem"
        Me.DetalleDeIngresosYGastosDelNegocioToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.DetalleDeIngresosYGastosDelNegocioToolStripMenuItem.Text = "Detalle de Ingresos y Gastos del Negocio"
        '
        'EspañolToolStripMenuItem
        '
        Me.EspañolToolStripMenuItem.Name = "EspañolToolStripMenuItem"
        Me.EspañolToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.EspañolToolStripMenuItem.Text = "Español"
        '
        'InglésToolStripMenuItem
        '
        Me.InglésToolStripMenuItem.Name = "InglésToolStripMenuItem"
        Me.InglésToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.InglésToolStripMenuItem.Text = "Inglés"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowHelpToolStripMenuItem, Me.ObviZoWebsiteToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'ShowHelpToolStripMenuItem
        '
        Me.ShowHelpToolStripMenuItem.Name = "ShowHelpToolStripMenuItem"
        Me.ShowHelpToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ShowHelpToolStripMenuItem.Text = "Ayuda"
        '
        'ObviZoWebsiteToolStripMenuItem
        '
        Me.ObviZoWebsiteToolStripMenuItem.Image = My.Resources.Resources.logo1soft
        Me.ObviZoWebsiteToolStripMenuItem.Name = "ObviZoWebsiteToolStripMenuItem"
        Me.ObviZoWebsiteToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ObviZoWebsiteToolStripMenuItem.Text = "ObviZo Website"
        '
        'diaOpen
        '
        Me.diaOpen.FileName = "OpenFileDialog1"
        '
        'cmdCreate
        '
        Me.cmdCreate.Image = My.Resources.Resources.United_States_of_America_USA_
        Me.cmdCreate.Location = New System.Drawing.Point(723, 46)
        Me.cmdCreate.Name = "cmdCreate"
        Me.cmdCreate.Size = New System.Drawing.Size(65, 28)
        Me.cmdCreate.TabIndex = 16
        Me.ToolTipMain.SetToolTip(Me.cmdCreate, "Generar Estado Financiero en Inglés")
        Me.cmdCreate.UseVisualStyleBackColor = False
        '
        'cmdCrear
        '
        Me.cmdCrear.Image = My.Resources.Resources.Puerto_Rico
        Me.cmdCrear.Location = New System.Drawing.Point(652, 46)
        Me.cmdCrear.Name = "cmdCrear"
        Me.cmdCrear.Size = New System.Drawing.Size(65, 28)
        Me.cmdCrear.TabIndex = 15
        Me.ToolTipMain.SetToolTip(Me.cmdCrear, "Generar Estado Financiero en Español")
        Me.cmdCrear.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.banner_logo_nuevo
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(0, 24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(797, 63)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.body_bg7
        Me.ClientSize = New System.Drawing.Size(797, 536)
        Me.Controls.Add(Me.cmdCreate)
        Me.Controls.Add(Me.cmdCrear)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.mnuMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.mnuMain
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Estados Financieros Personales 2025"
        Me.Panel1.ResumeLayout(False)
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdInfo As System.Windows.Forms.Button
    Friend WithEvents cmdCapital As System.Windows.Forms.Button
    Friend WithEvents cmdIngresos As System.Windows.Forms.Button
    Friend WithEvents cmdDeudas As System.Windows.Forms.Button
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataPathToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformaciónDeLaCompañíaCompanyInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdNegocios As System.Windows.Forms.Button
    Friend WithEvents diaSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents diaOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdCreate As System.Windows.Forms.Button
    Friend WithEvents cmdCrear As System.Windows.Forms.Button
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Helpi As System.Windows.Forms.HelpProvider
    Friend WithEvents ShowHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DocumentosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CuestionarioDeEstadosFinancierosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EngagementLetterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FacturaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ObviZoWebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetalleDeIngresosYGastosDelNegocioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EspañolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InglésToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EspañolToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InglesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTipMain As System.Windows.Forms.ToolTip
End Class
