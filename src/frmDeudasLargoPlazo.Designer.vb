<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeudasLargoPlazo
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optHipotecario = New System.Windows.Forms.RadioButton()
        Me.optAuto = New System.Windows.Forms.RadioButton()
        Me.optPersonal = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.nupPorciento = New System.Windows.Forms.NumericUpDown()
        Me.lblPorciento = New System.Windows.Forms.Label()
        Me.txtBalance = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtVencimiento = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPagoMensual = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lvDeudas = New System.Windows.Forms.ListView()
        Me.tipo = New System.Windows.Forms.ColumnHeader()
        Me.pago = New System.Windows.Forms.ColumnHeader()
        Me.vencimiento = New System.Windows.Forms.ColumnHeader()
        Me.balance = New System.Windows.Forms.ColumnHeader()
        Me.porciento = New System.Windows.Forms.ColumnHeader()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.nupPorciento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optHipotecario)
        Me.GroupBox1.Controls.Add(Me.optAuto)
        Me.GroupBox1.Controls.Add(Me.optPersonal)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(49, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(176, 128)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tipo de Deuda"
        '
        'optHipotecario
        '
        Me.optHipotecario.AutoSize = True
        Me.optHipotecario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHipotecario.Location = New System.Drawing.Point(26, 85)
        Me.optHipotecario.Name = "optHipotecario"
        Me.optHipotecario.Size = New System.Drawing.Size(126, 17)
        Me.optHipotecario.TabIndex = 2
        Me.optHipotecario.TabStop = True
        Me.optHipotecario.Text = "Préstamo Hipotecario"
        Me.optHipotecario.UseVisualStyleBackColor = True
        '
        'optAuto
        '
        Me.optAuto.AutoSize = True
        Me.optAuto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAuto.Location = New System.Drawing.Point(26, 60)
        Me.optAuto.Name = "optAuto"
        Me.optAuto.Size = New System.Drawing.Size(109, 17)
        Me.optAuto.TabIndex = 1
        Me.optAuto.TabStop = True
        Me.optAuto.Text = "Préstamo de Auto"
        Me.optAuto.UseVisualStyleBackColor = True
        '
        'optPersonal
        '
        Me.optPersonal.AutoSize = True
        Me.optPersonal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPersonal.Location = New System.Drawing.Point(26, 35)
        Me.optPersonal.Name = "optPersonal"
        Me.optPersonal.Size = New System.Drawing.Size(113, 17)
        Me.optPersonal.TabIndex = 0
        Me.optPersonal.TabStop = True
        Me.optPersonal.Text = "Préstamo Personal"
        Me.optPersonal.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.nupPorciento)
        Me.GroupBox2.Controls.Add(Me.lblPorciento)
        Me.GroupBox2.Controls.Add(Me.txtBalance)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtVencimiento)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtPagoMensual)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(245, 24)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(256, 128)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Información de la Deuda"
        '
        'nupPorciento
        '
        Me.nupPorciento.DecimalPlaces = 2
        Me.nupPorciento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nupPorciento.Location = New System.Drawing.Point(149, 100)
        Me.nupPorciento.Name = "nupPorciento"
        Me.nupPorciento.Size = New System.Drawing.Size(79, 20)
        Me.nupPorciento.TabIndex = 16
        Me.nupPorciento.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lblPorciento
        '
        Me.lblPorciento.AutoSize = True
        Me.lblPorciento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPorciento.Location = New System.Drawing.Point(34, 103)
        Me.lblPorciento.Name = "lblPorciento"
        Me.lblPorciento.Size = New System.Drawing.Size(108, 13)
        Me.lblPorciento.TabIndex = 14
        Me.lblPorciento.Text = "Porciento de Interés :"
        '
        'txtBalance
        '
        Me.txtBalance.Location = New System.Drawing.Point(148, 74)
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.Size = New System.Drawing.Size(79, 20)
        Me.txtBalance.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(34, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Balance Actual :"
        '
        'txtVencimiento
        '
        Me.txtVencimiento.Location = New System.Drawing.Point(149, 48)
        Me.txtVencimiento.Name = "txtVencimiento"
        Me.txtVencimiento.Size = New System.Drawing.Size(79, 20)
        Me.txtVencimiento.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(35, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Año de Vencimiento :"
        '
        'txtPagoMensual
        '
        Me.txtPagoMensual.Location = New System.Drawing.Point(149, 22)
        Me.txtPagoMensual.Name = "txtPagoMensual"
        Me.txtPagoMensual.Size = New System.Drawing.Size(79, 20)
        Me.txtPagoMensual.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(35, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Pago Mensual :"
        '
        'lvDeudas
        '
        Me.lvDeudas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.tipo, Me.pago, Me.vencimiento, Me.balance, Me.porciento})
        Me.lvDeudas.FullRowSelect = True
        Me.lvDeudas.HideSelection = False
        Me.lvDeudas.Location = New System.Drawing.Point(49, 189)
        Me.lvDeudas.MultiSelect = False
        Me.lvDeudas.Name = "lvDeudas"
        Me.lvDeudas.Size = New System.Drawing.Size(514, 219)
        Me.lvDeudas.TabIndex = 7
        Me.lvDeudas.UseCompatibleStateImageBehavior = False
        Me.lvDeudas.View = System.Windows.Forms.View.Details
        '
        'tipo
        '
        Me.tipo.Text = "Tipo de Deuda"
        Me.tipo.Width = 140
        '
        'pago
        '
        Me.pago.Text = "Pago Mensual"
        Me.pago.Width = 80
        '
        'vencimiento
        '
        Me.vencimiento.Text = "Año de Vencimiento"
        Me.vencimiento.Width = 109
        '
        'balance
        '
        Me.balance.Text = "Balance Actual"
        Me.balance.Width = 91
        '
        'porciento
        '
        Me.porciento.Text = "Porciento"
        '
        'cmdDelete
        '
        Me.cmdDelete.Enabled = False
        Me.cmdDelete.Image = My.Resources.Resources.Actions_edit_delete_icon1
        Me.cmdDelete.Location = New System.Drawing.Point(516, 113)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(47, 39)
        Me.cmdDelete.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.cmdDelete, "Eliminar")
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'cmdEdit
        '
        Me.cmdEdit.Enabled = False
        Me.cmdEdit.Image = My.Resources.Resources.pencil_icon1
        Me.cmdEdit.Location = New System.Drawing.Point(516, 70)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(47, 39)
        Me.cmdEdit.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.cmdEdit, "Editar")
        Me.cmdEdit.UseVisualStyleBackColor = False
        '
        'cmdAdd
        '
        Me.cmdAdd.Image = My.Resources.Resources.Actions_list_add_icon1
        Me.cmdAdd.Location = New System.Drawing.Point(516, 27)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(47, 39)
        Me.cmdAdd.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.cmdAdd, "Añadir")
        Me.cmdAdd.UseVisualStyleBackColor = False
        '
        'frmDeudasLargoPlazo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(613, 447)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.lvDeudas)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmDeudasLargoPlazo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmDeudasLargoPlazo"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.nupPorciento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optHipotecario As System.Windows.Forms.RadioButton
    Friend WithEvents optAuto As System.Windows.Forms.RadioButton
    Friend WithEvents optPersonal As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPagoMensual As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtVencimiento As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblPorciento As System.Windows.Forms.Label
    Friend WithEvents txtBalance As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lvDeudas As System.Windows.Forms.ListView
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents nupPorciento As System.Windows.Forms.NumericUpDown
    Friend WithEvents tipo As System.Windows.Forms.ColumnHeader
    Friend WithEvents pago As System.Windows.Forms.ColumnHeader
    Friend WithEvents vencimiento As System.Windows.Forms.ColumnHeader
    Friend WithEvents balance As System.Windows.Forms.ColumnHeader
    Friend WithEvents porciento As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
