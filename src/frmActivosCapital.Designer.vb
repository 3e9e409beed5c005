<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmActivosCapital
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
        Me.lvActivosCapital = New System.Windows.Forms.ListView()
        Me.Tipo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Base = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.fmv = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.porciento = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Desc = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.nupPorciento = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtFMV = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtBase = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDescripcion = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optOtro = New System.Windows.Forms.RadioButton()
        Me.optBonos = New System.Windows.Forms.RadioButton()
        Me.optAcciones = New System.Windows.Forms.RadioButton()
        Me.optPlanRetiro = New System.Windows.Forms.RadioButton()
        Me.optIRA = New System.Windows.Forms.RadioButton()
        Me.optPropiedadInmueble = New System.Windows.Forms.RadioButton()
        Me.optResidencia = New System.Windows.Forms.RadioButton()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.ToolTipAC = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox2.SuspendLayout()
        CType(Me.nupPorciento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvActivosCapital
        '
        Me.lvActivosCapital.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Tipo, Me.Base, Me.fmv, Me.porciento, Me.Desc})
        Me.lvActivosCapital.FullRowSelect = True
        Me.lvActivosCapital.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvActivosCapital.HideSelection = False
        Me.lvActivosCapital.Location = New System.Drawing.Point(49, 207)
        Me.lvActivosCapital.MultiSelect = False
        Me.lvActivosCapital.Name = "lvActivosCapital"
        Me.lvActivosCapital.Size = New System.Drawing.Size(514, 200)
        Me.lvActivosCapital.TabIndex = 13
        Me.lvActivosCapital.UseCompatibleStateImageBehavior = False
        Me.lvActivosCapital.View = System.Windows.Forms.View.Details
        '
        'Tipo
        '
        Me.Tipo.Text = "Tipo de Activo"
        Me.Tipo.Width = 85
        '
        'Base
        '
        Me.Base.Text = "Base"
        Me.Base.Width = 70
        '
        'fmv
        '
        Me.fmv.Text = "FMV"
        Me.fmv.Width = 70
        '
        'porciento
        '
        Me.porciento.Text = "Tasa Contributiva"
        '
        'Desc
        '
        Me.Desc.Text = "Descripción"
        Me.Desc.Width = 225
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.nupPorciento)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtFMV)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtBase)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtDescripcion)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(269, 23)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(236, 167)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Información del Activo"
        '
        'nupPorciento
        '
        Me.nupPorciento.DecimalPlaces = 2
        Me.nupPorciento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupPorciento.Location = New System.Drawing.Point(109, 122)
        Me.nupPorciento.Name = "nupPorciento"
        Me.nupPorciento.Size = New System.Drawing.Size(117, 20)
        Me.nupPorciento.TabIndex = 15
        Me.nupPorciento.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 126)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Tasa Contributiva :"
        '
        'txtFMV
        '
        Me.txtFMV.Location = New System.Drawing.Point(108, 92)
        Me.txtFMV.Name = "txtFMV"
        Me.txtFMV.Size = New System.Drawing.Size(118, 20)
        Me.txtFMV.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "FMV :"
        '
        'txtBase
        '
        Me.txtBase.Location = New System.Drawing.Point(109, 61)
        Me.txtBase.Name = "txtBase"
        Me.txtBase.Size = New System.Drawing.Size(118, 20)
        Me.txtBase.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Base :"
        '
        'txtDescripcion
        '
        Me.txtDescripcion.Enabled = False
        Me.txtDescripcion.Location = New System.Drawing.Point(109, 30)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Size = New System.Drawing.Size(118, 20)
        Me.txtDescripcion.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Descripción :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optOtro)
        Me.GroupBox1.Controls.Add(Me.optBonos)
        Me.GroupBox1.Controls.Add(Me.optAcciones)
        Me.GroupBox1.Controls.Add(Me.optPlanRetiro)
        Me.GroupBox1.Controls.Add(Me.optIRA)
        Me.GroupBox1.Controls.Add(Me.optPropiedadInmueble)
        Me.GroupBox1.Controls.Add(Me.optResidencia)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(49, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(203, 167)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tipo de Activo"
        '
        'optOtro
        '
        Me.optOtro.AutoSize = True
        Me.optOtro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOtro.Location = New System.Drawing.Point(24, 139)
        Me.optOtro.Name = "optOtro"
        Me.optOtro.Size = New System.Drawing.Size(160, 17)
        Me.optOtro.TabIndex = 6
        Me.optOtro.TabStop = True
        Me.optOtro.Text = "Otro Instrumento Negociable"
        Me.optOtro.UseVisualStyleBackColor = True
        '
        'optBonos
        '
        Me.optBonos.AutoSize = True
        Me.optBonos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBonos.Location = New System.Drawing.Point(24, 119)
        Me.optBonos.Name = "optBonos"
        Me.optBonos.Size = New System.Drawing.Size(55, 17)
        Me.optBonos.TabIndex = 5
        Me.optBonos.TabStop = True
        Me.optBonos.Text = "Bonos"
        Me.optBonos.UseVisualStyleBackColor = True
        '
        'optAcciones
        '
        Me.optAcciones.AutoSize = True
        Me.optAcciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAcciones.Location = New System.Drawing.Point(24, 99)
        Me.optAcciones.Name = "optAcciones"
        Me.optAcciones.Size = New System.Drawing.Size(69, 17)
        Me.optAcciones.TabIndex = 4
        Me.optAcciones.TabStop = True
        Me.optAcciones.Text = "Acciones"
        Me.optAcciones.UseVisualStyleBackColor = True
        '
        'optPlanRetiro
        '
        Me.optPlanRetiro.AutoSize = True
        Me.optPlanRetiro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPlanRetiro.Location = New System.Drawing.Point(24, 39)
        Me.optPlanRetiro.Name = "optPlanRetiro"
        Me.optPlanRetiro.Size = New System.Drawing.Size(92, 17)
        Me.optPlanRetiro.TabIndex = 3
        Me.optPlanRetiro.TabStop = True
        Me.optPlanRetiro.Text = "Plan de Retiro"
        Me.optPlanRetiro.UseVisualStyleBackColor = True
        '
        'optIRA
        '
        Me.optIRA.AutoSize = True
        Me.optIRA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optIRA.Location = New System.Drawing.Point(24, 79)
        Me.optIRA.Name = "optIRA"
        Me.optIRA.Size = New System.Drawing.Size(43, 17)
        Me.optIRA.TabIndex = 2
        Me.optIRA.TabStop = True
        Me.optIRA.Text = "IRA"
        Me.optIRA.UseVisualStyleBackColor = True
        '
        'optPropiedadInmueble
        '
        Me.optPropiedadInmueble.AutoSize = True
        Me.optPropiedadInmueble.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPropiedadInmueble.Location = New System.Drawing.Point(24, 59)
        Me.optPropiedadInmueble.Name = "optPropiedadInmueble"
        Me.optPropiedadInmueble.Size = New System.Drawing.Size(119, 17)
        Me.optPropiedadInmueble.TabIndex = 1
        Me.optPropiedadInmueble.TabStop = True
        Me.optPropiedadInmueble.Text = "Propiedad Inmueble"
        Me.optPropiedadInmueble.UseVisualStyleBackColor = True
        '
        'optResidencia
        '
        Me.optResidencia.AutoSize = True
        Me.optResidencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optResidencia.Location = New System.Drawing.Point(24, 19)
        Me.optResidencia.Name = "optResidencia"
        Me.optResidencia.Size = New System.Drawing.Size(78, 17)
        Me.optResidencia.TabIndex = 0
        Me.optResidencia.TabStop = True
        Me.optResidencia.Text = "Residencia"
        Me.optResidencia.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cmdDelete.Enabled = False
        Me.cmdDelete.Image = My.Resources.Resources.Actions_edit_delete_icon1
        Me.cmdDelete.Location = New System.Drawing.Point(516, 145)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(47, 41)
        Me.cmdDelete.TabIndex = 16
        Me.ToolTipAC.SetToolTip(Me.cmdDelete, "Eliminar")
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'cmdEdit
        '
        Me.cmdEdit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cmdEdit.Enabled = False
        Me.cmdEdit.Image = My.Resources.Resources.pencil_icon1
        Me.cmdEdit.Location = New System.Drawing.Point(516, 89)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(47, 44)
        Me.cmdEdit.TabIndex = 15
        Me.ToolTipAC.SetToolTip(Me.cmdEdit, "Editar")
        Me.cmdEdit.UseVisualStyleBackColor = False
        '
        'cmdAdd
        '
        Me.cmdAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cmdAdd.Image = My.Resources.Resources.Actions_list_add_icon1
        Me.cmdAdd.Location = New System.Drawing.Point(516, 33)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(47, 43)
        Me.cmdAdd.TabIndex = 14
        Me.ToolTipAC.SetToolTip(Me.cmdAdd, "Añadir")
        Me.cmdAdd.UseVisualStyleBackColor = False
        '
        'frmActivosCapital
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(613, 447)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.lvActivosCapital)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmActivosCapital"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmInversiones"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.nupPorciento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents lvActivosCapital As System.Windows.Forms.ListView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtFMV As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtBase As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optIRA As System.Windows.Forms.RadioButton
    Friend WithEvents optPropiedadInmueble As System.Windows.Forms.RadioButton
    Friend WithEvents optResidencia As System.Windows.Forms.RadioButton
    Friend WithEvents optPlanRetiro As System.Windows.Forms.RadioButton
    Friend WithEvents nupPorciento As System.Windows.Forms.NumericUpDown
    Friend WithEvents optAcciones As System.Windows.Forms.RadioButton
    Friend WithEvents optBonos As System.Windows.Forms.RadioButton
    Friend WithEvents optOtro As System.Windows.Forms.RadioButton
    Friend WithEvents Tipo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Base As System.Windows.Forms.ColumnHeader
    Friend WithEvents fmv As System.Windows.Forms.ColumnHeader
    Friend WithEvents porciento As System.Windows.Forms.ColumnHeader
    Friend WithEvents Desc As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolTipAC As System.Windows.Forms.ToolTip
End Class
