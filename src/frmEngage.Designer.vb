<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEngage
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEngage))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdSubmit = New System.Windows.Forms.Button()
        Me.gbServicios = New System.Windows.Forms.GroupBox()
        Me.chkIncluir = New System.Windows.Forms.CheckBox()
        Me.txtServicios = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.nudFees = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.gbServicios.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nudFees, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cmdSubmit)
        Me.Panel1.Controls.Add(Me.gbServicios)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(339, 294)
        Me.Panel1.TabIndex = 0
        '
        'cmdSubmit
        '
        Me.cmdSubmit.Image = My.Resources.Resources.Ok_icon
        Me.cmdSubmit.Location = New System.Drawing.Point(266, 108)
        Me.cmdSubmit.Name = "cmdSubmit"
        Me.cmdSubmit.Size = New System.Drawing.Size(58, 49)
        Me.cmdSubmit.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.cmdSubmit, "Aceptar")
        Me.cmdSubmit.UseVisualStyleBackColor = False
        '
        'gbServicios
        '
        Me.gbServicios.Controls.Add(Me.chkIncluir)
        Me.gbServicios.Controls.Add(Me.txtServicios)
        Me.gbServicios.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbServicios.Location = New System.Drawing.Point(15, 100)
        Me.gbServicios.Name = "gbServicios"
        Me.gbServicios.Size = New System.Drawing.Size(232, 179)
        Me.gbServicios.TabIndex = 37
        Me.gbServicios.TabStop = False
        Me.gbServicios.Text = "Servicios Adicionales (Revisión)"
        '
        'chkIncluir
        '
        Me.chkIncluir.AutoSize = True
        Me.chkIncluir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIncluir.Location = New System.Drawing.Point(23, 30)
        Me.chkIncluir.Name = "chkIncluir"
        Me.chkIncluir.Size = New System.Drawing.Size(209, 17)
        Me.chkIncluir.TabIndex = 10
        Me.chkIncluir.Text = "Incluir Párrafo de Servicios Adicionales"
        Me.chkIncluir.UseVisualStyleBackColor = True
        '
        'txtServicios
        '
        Me.txtServicios.Enabled = False
        Me.txtServicios.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServicios.Location = New System.Drawing.Point(21, 63)
        Me.txtServicios.Multiline = True
        Me.txtServicios.Name = "txtServicios"
        Me.txtServicios.Size = New System.Drawing.Size(266, 94)
        Me.txtServicios.TabIndex = 9
        Me.txtServicios.Text = "We will also (discussion of other services, if any)..."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.nudFees)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(15, 15)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(309, 79)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Engagement Letter"
        '
        'nudFees
        '
        Me.nudFees.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudFees.DecimalPlaces = 2
        Me.nudFees.Location = New System.Drawing.Point(147, 40)
        Me.nudFees.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nudFees.Name = "nudFees"
        Me.nudFees.Size = New System.Drawing.Size(120, 20)
        Me.nudFees.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Honorarios / Fees:"
        '
        'ToolTip1
        '
        '
        'frmEngage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(361, 319)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmEngage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.gbServicios.ResumeLayout(False)
        Me.gbServicios.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nudFees, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents nudFees As NumericUpDown
    Friend WithEvents gbServicios As GroupBox
    Friend WithEvents txtServicios As TextBox
    Friend WithEvents chkIncluir As CheckBox
    Friend WithEvents cmdSubmit As Button
    Friend WithEvents ToolTip1 As ToolTip
End Class
