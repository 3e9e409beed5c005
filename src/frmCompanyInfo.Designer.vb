<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompanyInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCompanyInfo))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optCPA = New System.Windows.Forms.RadioButton()
        Me.optContador = New System.Windows.Forms.RadioButton()
        Me.group1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.info_zip = New System.Windows.Forms.TextBox()
        Me.info_pais = New System.Windows.Forms.TextBox()
        Me.info_ciudad = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.info_lic = New System.Windows.Forms.TextBox()
        Me.info_fax = New System.Windows.Forms.TextBox()
        Me.info_tel = New System.Windows.Forms.TextBox()
        Me.info_dir2 = New System.Windows.Forms.TextBox()
        Me.info_dir1 = New System.Windows.Forms.TextBox()
        Me.info_co = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.lblNombre = New System.Windows.Forms.Label()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.group1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.group1)
        Me.Panel1.Controls.Add(Me.cmdSave)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(472, 379)
        Me.Panel1.TabIndex = 22
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optCPA)
        Me.GroupBox1.Controls.Add(Me.optContador)
        Me.GroupBox1.Location = New System.Drawing.Point(18, 289)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(232, 66)
        Me.GroupBox1.TabIndex = 37
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Profesional"
        '
        'optCPA
        '
        Me.optCPA.AutoSize = True
        Me.optCPA.Location = New System.Drawing.Point(145, 29)
        Me.optCPA.Name = "optCPA"
        Me.optCPA.Size = New System.Drawing.Size(46, 17)
        Me.optCPA.TabIndex = 36
        Me.optCPA.Text = "CPA"
        Me.optCPA.UseVisualStyleBackColor = True
        '
        'optContador
        '
        Me.optContador.AutoSize = True
        Me.optContador.Checked = True
        Me.optContador.Location = New System.Drawing.Point(30, 29)
        Me.optContador.Name = "optContador"
        Me.optContador.Size = New System.Drawing.Size(68, 17)
        Me.optContador.TabIndex = 35
        Me.optContador.TabStop = True
        Me.optContador.Text = "Contador"
        Me.optContador.UseVisualStyleBackColor = True
        '
        'group1
        '
        Me.group1.Controls.Add(Me.Label4)
        Me.group1.Controls.Add(Me.info_zip)
        Me.group1.Controls.Add(Me.info_pais)
        Me.group1.Controls.Add(Me.info_ciudad)
        Me.group1.Controls.Add(Me.Label1)
        Me.group1.Controls.Add(Me.Label2)
        Me.group1.Controls.Add(Me.Label3)
        Me.group1.Controls.Add(Me.info_lic)
        Me.group1.Controls.Add(Me.info_fax)
        Me.group1.Controls.Add(Me.info_tel)
        Me.group1.Controls.Add(Me.info_dir2)
        Me.group1.Controls.Add(Me.info_dir1)
        Me.group1.Controls.Add(Me.info_co)
        Me.group1.Controls.Add(Me.Label54)
        Me.group1.Controls.Add(Me.Label52)
        Me.group1.Controls.Add(Me.Label51)
        Me.group1.Controls.Add(Me.Label50)
        Me.group1.Controls.Add(Me.lblNombre)
        Me.group1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.group1.Location = New System.Drawing.Point(15, 16)
        Me.group1.Name = "group1"
        Me.group1.Size = New System.Drawing.Size(440, 267)
        Me.group1.TabIndex = 36
        Me.group1.TabStop = False
        Me.group1.Text = "Información de la Compañía"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(26, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 61
        Me.Label4.Text = "Dirección2:"
        '
        'info_zip
        '
        Me.info_zip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.info_zip.Location = New System.Drawing.Point(144, 152)
        Me.info_zip.Name = "info_zip"
        Me.info_zip.Size = New System.Drawing.Size(100, 20)
        Me.info_zip.TabIndex = 60
        Me.info_zip.Text = "00000"
        '
        'info_pais
        '
        Me.info_pais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.info_pais.Location = New System.Drawing.Point(144, 126)
        Me.info_pais.Name = "info_pais"
        Me.info_pais.Size = New System.Drawing.Size(157, 20)
        Me.info_pais.TabIndex = 59
        Me.info_pais.Text = "PR"
        '
        'info_ciudad
        '
        Me.info_ciudad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.info_ciudad.Location = New System.Drawing.Point(144, 100)
        Me.info_ciudad.Name = "info_ciudad"
        Me.info_ciudad.Size = New System.Drawing.Size(157, 20)
        Me.info_ciudad.TabIndex = 58
        Me.info_ciudad.Text = "Ciudad Ejemplo"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(26, 155)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 57
        Me.Label1.Text = "ZIP Code:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(26, 129)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "País: "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(26, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 55
        Me.Label3.Text = "Ciudad:"
        '
        'info_lic
        '
        Me.info_lic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.info_lic.Location = New System.Drawing.Point(144, 230)
        Me.info_lic.Name = "info_lic"
        Me.info_lic.Size = New System.Drawing.Size(100, 20)
        Me.info_lic.TabIndex = 54
        Me.info_lic.Text = "0000"
        '
        'info_fax
        '
        Me.info_fax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.info_fax.Location = New System.Drawing.Point(144, 204)
        Me.info_fax.Name = "info_fax"
        Me.info_fax.Size = New System.Drawing.Size(100, 20)
        Me.info_fax.TabIndex = 53
        Me.info_fax.Text = "(555) 555-0101"
        '
        'info_tel
        '
        Me.info_tel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.info_tel.Location = New System.Drawing.Point(144, 178)
        Me.info_tel.Name = "info_tel"
        Me.info_tel.Size = New System.Drawing.Size(100, 20)
        Me.info_tel.TabIndex = 52
        Me.info_tel.Text = "(555) 555-0100"
        '
        'info_dir2
        '
        Me.info_dir2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.info_dir2.Location = New System.Drawing.Point(144, 74)
        Me.info_dir2.Name = "info_dir2"
        Me.info_dir2.Size = New System.Drawing.Size(268, 20)
        Me.info_dir2.TabIndex = 51
        '
        'info_dir1
        '
        Me.info_dir1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.info_dir1.Location = New System.Drawing.Point(144, 48)
        Me.info_dir1.Name = "info_dir1"
        Me.info_dir1.Size = New System.Drawing.Size(268, 20)
        Me.info_dir1.TabIndex = 50
        Me.info_dir1.Text = "Calle Ejemplo #1"
        '
        'info_co
        '
        Me.info_co.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.info_co.Location = New System.Drawing.Point(144, 22)
        Me.info_co.Name = "info_co"
        Me.info_co.Size = New System.Drawing.Size(268, 20)
        Me.info_co.TabIndex = 49
        Me.info_co.Text = "Contadores Ejemplo & Co."
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(26, 233)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(82, 13)
        Me.Label54.TabIndex = 48
        Me.Label54.Text = "Número de Lic.:"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(26, 207)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(27, 13)
        Me.Label52.TabIndex = 47
        Me.Label52.Text = "Fax:"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(26, 181)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(52, 13)
        Me.Label51.TabIndex = 46
        Me.Label51.Text = "Teléfono:"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(26, 51)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(55, 13)
        Me.Label50.TabIndex = 45
        Me.Label50.Text = "Dirección:"
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.Location = New System.Drawing.Point(26, 25)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(114, 13)
        Me.lblNombre.TabIndex = 44
        Me.lblNombre.Text = "Nombre de Compañía:"
        '
        'cmdSave
        '
        Me.cmdSave.Image = My.Resources.Resources.Actions_document_save_icon1
        Me.cmdSave.Location = New System.Drawing.Point(396, 303)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(59, 52)
        Me.cmdSave.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.cmdSave, "Guardar")
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'frmCompanyInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(496, 403)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCompanyInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.group1.ResumeLayout(False)
        Me.group1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As Windows.Forms.Panel
    Friend WithEvents cmdSave As Windows.Forms.Button
    Friend WithEvents group1 As Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As Windows.Forms.GroupBox
    Friend WithEvents optCPA As Windows.Forms.RadioButton
    Friend WithEvents optContador As Windows.Forms.RadioButton
    Friend WithEvents info_lic As Windows.Forms.TextBox
    Friend WithEvents info_fax As Windows.Forms.TextBox
    Friend WithEvents info_tel As Windows.Forms.TextBox
    Friend WithEvents info_dir2 As Windows.Forms.TextBox
    Friend WithEvents info_dir1 As Windows.Forms.TextBox
    Friend WithEvents info_co As Windows.Forms.TextBox
    Friend WithEvents Label54 As Windows.Forms.Label
    Friend WithEvents Label52 As Windows.Forms.Label
    Friend WithEvents Label51 As Windows.Forms.Label
    Friend WithEvents Label50 As Windows.Forms.Label
    Friend WithEvents lblNombre As Windows.Forms.Label
    Friend WithEvents ToolTip1 As Windows.Forms.ToolTip
    Friend WithEvents info_zip As Windows.Forms.TextBox
    Friend WithEvents info_pais As Windows.Forms.TextBox
    Friend WithEvents info_ciudad As Windows.Forms.TextBox
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents Label3 As Windows.Forms.Label
    Friend WithEvents Label4 As Windows.Forms.Label
End Class
