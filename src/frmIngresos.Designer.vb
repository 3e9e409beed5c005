<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIngresos
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lvIngresos = New System.Windows.Forms.ListView()
        Me.individuo = New System.Windows.Forms.ColumnHeader()
        Me.tipo = New System.Windows.Forms.ColumnHeader()
        Me.ingresos = New System.Windows.Forms.ColumnHeader()
        Me.lugar = New System.Windows.Forms.ColumnHeader()
        Me.Puesto = New System.Windows.Forms.ColumnHeader()
        Me.conyuge = New System.Windows.Forms.ColumnHeader()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.optConyuge = New System.Windows.Forms.RadioButton()
        Me.optPrincipal = New System.Windows.Forms.RadioButton()
        Me.gbDetalles = New System.Windows.Forms.GroupBox()
        Me.txtIngresos = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPuesto = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtLugar = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optIntereses = New System.Windows.Forms.RadioButton()
        Me.optDividendos = New System.Windows.Forms.RadioButton()
        Me.optRenta = New System.Windows.Forms.RadioButton()
        Me.optTrabajo = New System.Windows.Forms.RadioButton()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox2.SuspendLayout()
        Me.gbDetalles.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvIngresos
        '
        Me.lvIngresos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.individuo, Me.tipo, Me.ingresos, Me.lugar, Me.Puesto, Me.conyuge})
        Me.lvIngresos.FullRowSelect = True
        Me.lvIngresos.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvIngresos.HideSelection = False
        Me.lvIngresos.Location = New System.Drawing.Point(19, 249)
        Me.lvIngresos.MultiSelect = False
        Me.lvIngresos.Name = "lvIngresos"
        Me.lvIngresos.Size = New System.Drawing.Size(575, 186)
        Me.lvIngresos.TabIndex = 39
        Me.lvIngresos.UseCompatibleStateImageBehavior = False
        Me.lvIngresos.View = System.Windows.Forms.View.Details
        '
        'individuo
        '
        Me.individuo.Text = "Individuo"
        Me.individuo.Width = 70
        '
        'tipo
        '
        Me.tipo.Text = "Tipo de Ingreso"
        Me.tipo.Width = 90
        '
        'ingresos
        '
        Me.ingresos.Text = "Ingresos Mensuales"
        Me.ingresos.Width = 110
        '
        'lugar
        '
        Me.lugar.Text = "Lugar"
        Me.lugar.Width = 100
        '
        'Puesto
        '
        Me.Puesto.Text = "Puesto"
        Me.Puesto.Width = 90
        '
        'conyuge
        '
        Me.conyuge.Text = "Nombre del Cónyuge"
        Me.conyuge.Width = 120
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.optConyuge)
        Me.GroupBox2.Controls.Add(Me.optPrincipal)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(19, 186)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(410, 56)
        Me.GroupBox2.TabIndex = 37
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Individuo"
        '
        'optConyuge
        '
        Me.optConyuge.AutoSize = True
        Me.optConyuge.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optConyuge.Location = New System.Drawing.Point(210, 24)
        Me.optConyuge.Name = "optConyuge"
        Me.optConyuge.Size = New System.Drawing.Size(67, 17)
        Me.optConyuge.TabIndex = 1
        Me.optConyuge.TabStop = True
        Me.optConyuge.Text = "Cónyuge"
        Me.optConyuge.UseVisualStyleBackColor = True
        '
        'optPrincipal
        '
        Me.optPrincipal.AutoSize = True
        Me.optPrincipal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPrincipal.Location = New System.Drawing.Point(35, 24)
        Me.optPrincipal.Name = "optPrincipal"
        Me.optPrincipal.Size = New System.Drawing.Size(111, 17)
        Me.optPrincipal.TabIndex = 0
        Me.optPrincipal.TabStop = True
        Me.optPrincipal.Text = "Individuo Principal"
        Me.optPrincipal.UseVisualStyleBackColor = True
        '
        'gbDetalles
        '
        Me.gbDetalles.Controls.Add(Me.txtIngresos)
        Me.gbDetalles.Controls.Add(Me.Label3)
        Me.gbDetalles.Controls.Add(Me.txtPuesto)
        Me.gbDetalles.Controls.Add(Me.Label1)
        Me.gbDetalles.Controls.Add(Me.txtLugar)
        Me.gbDetalles.Controls.Add(Me.Label5)
        Me.gbDetalles.Controls.Add(Me.txtNombre)
        Me.gbDetalles.Controls.Add(Me.Label2)
        Me.gbDetalles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbDetalles.Location = New System.Drawing.Point(214, 12)
        Me.gbDetalles.Name = "gbDetalles"
        Me.gbDetalles.Size = New System.Drawing.Size(380, 169)
        Me.gbDetalles.TabIndex = 35
        Me.gbDetalles.TabStop = False
        Me.gbDetalles.Text = "Detalles"
        '
        'txtIngresos
        '
        Me.txtIngresos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIngresos.Location = New System.Drawing.Point(125, 126)
        Me.txtIngresos.Name = "txtIngresos"
        Me.txtIngresos.Size = New System.Drawing.Size(100, 20)
        Me.txtIngresos.TabIndex = 11
        Me.txtIngresos.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 132)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Ingresos Mensuales:"
        '
        'txtPuesto
        '
        Me.txtPuesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPuesto.Location = New System.Drawing.Point(125, 93)
        Me.txtPuesto.Name = "txtPuesto"
        Me.txtPuesto.Size = New System.Drawing.Size(240, 20)
        Me.txtPuesto.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 99)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Posición / Puesto:"
        '
        'txtLugar
        '
        Me.txtLugar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLugar.Location = New System.Drawing.Point(125, 60)
        Me.txtLugar.Name = "txtLugar"
        Me.txtLugar.Size = New System.Drawing.Size(240, 20)
        Me.txtLugar.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(10, 63)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Nombre del Lugar:"
        '
        'txtNombre
        '
        Me.txtNombre.Enabled = False
        Me.txtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Location = New System.Drawing.Point(125, 27)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(240, 20)
        Me.txtNombre.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Nombre del Cónyuge:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optIntereses)
        Me.GroupBox1.Controls.Add(Me.optDividendos)
        Me.GroupBox1.Controls.Add(Me.optRenta)
        Me.GroupBox1.Controls.Add(Me.optTrabajo)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(19, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(178, 169)
        Me.GroupBox1.TabIndex = 43
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tipo de Ingreso"
        '
        'optIntereses
        '
        Me.optIntereses.AutoSize = True
        Me.optIntereses.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optIntereses.Location = New System.Drawing.Point(33, 119)
        Me.optIntereses.Name = "optIntereses"
        Me.optIntereses.Size = New System.Drawing.Size(68, 17)
        Me.optIntereses.TabIndex = 3
        Me.optIntereses.TabStop = True
        Me.optIntereses.Text = "Intereses"
        Me.optIntereses.UseVisualStyleBackColor = True
        '
        'optDividendos
        '
        Me.optDividendos.AutoSize = True
        Me.optDividendos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDividendos.Location = New System.Drawing.Point(33, 89)
        Me.optDividendos.Name = "optDividendos"
        Me.optDividendos.Size = New System.Drawing.Size(78, 17)
        Me.optDividendos.TabIndex = 2
        Me.optDividendos.TabStop = True
        Me.optDividendos.Text = "Dividendos"
        Me.optDividendos.UseVisualStyleBackColor = True
        '
        'optRenta
        '
        Me.optRenta.AutoSize = True
        Me.optRenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRenta.Location = New System.Drawing.Point(33, 59)
        Me.optRenta.Name = "optRenta"
        Me.optRenta.Size = New System.Drawing.Size(54, 17)
        Me.optRenta.TabIndex = 1
        Me.optRenta.TabStop = True
        Me.optRenta.Text = "Renta"
        Me.optRenta.UseVisualStyleBackColor = True
        '
        'optTrabajo
        '
        Me.optTrabajo.AutoSize = True
        Me.optTrabajo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTrabajo.Location = New System.Drawing.Point(33, 29)
        Me.optTrabajo.Name = "optTrabajo"
        Me.optTrabajo.Size = New System.Drawing.Size(61, 17)
        Me.optTrabajo.TabIndex = 1
        Me.optTrabajo.TabStop = True
        Me.optTrabajo.Text = "Trabajo"
        Me.optTrabajo.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Enabled = False
        Me.cmdDelete.Image = My.Resources.Resources.Actions_edit_delete_icon1
        Me.cmdDelete.Location = New System.Drawing.Point(547, 198)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(47, 39)
        Me.cmdDelete.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.cmdDelete, "Eliminar")
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'cmdEdit
        '
        Me.cmdEdit.Enabled = False
        Me.cmdEdit.Image = My.Resources.Resources.pencil_icon1
        Me.cmdEdit.Location = New System.Drawing.Point(498, 198)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(47, 39)
        Me.cmdEdit.TabIndex = 41
        Me.ToolTip1.SetToolTip(Me.cmdEdit, "Editar")
        Me.cmdEdit.UseVisualStyleBackColor = False
        '
        'cmdAdd
        '
        Me.cmdAdd.Image = My.Resources.Resources.Actions_list_add_icon1
        Me.cmdAdd.Location = New System.Drawing.Point(445, 198)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(47, 39)
        Me.cmdAdd.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.cmdAdd, "Añadir")
        Me.cmdAdd.UseVisualStyleBackColor = False
        '
        'frmIngresos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(613, 447)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.lvIngresos)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.gbDetalles)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmIngresos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmIngresos"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gbDetalles.ResumeLayout(False)
        Me.gbDetalles.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmdDelete As Button
    Friend WithEvents cmdEdit As Button
    Friend WithEvents cmdAdd As Button
    Friend WithEvents lvIngresos As ListView
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents optConyuge As RadioButton
    Friend WithEvents optPrincipal As RadioButton
    Friend WithEvents gbDetalles As GroupBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtNombre As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents optIntereses As RadioButton
    Friend WithEvents optDividendos As RadioButton
    Friend WithEvents optRenta As RadioButton
    Friend WithEvents optTrabajo As RadioButton
    Friend WithEvents txtIngresos As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtPuesto As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtLugar As TextBox
    Friend WithEvents individuo As ColumnHeader
    Friend WithEvents tipo As ColumnHeader
    Friend WithEvents ingresos As ColumnHeader
    Friend WithEvents lugar As ColumnHeader
    Friend WithEvents Puesto As ColumnHeader
    Friend WithEvents conyuge As ColumnHeader
    Friend WithEvents ToolTip1 As ToolTip
End Class
