<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _Iteration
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_Iteration))
        Me.TextBoxP = New System.Windows.Forms.TextBox()
        Me.TextBoxD = New System.Windows.Forms.TextBox()
        Me.TextBoxQg = New System.Windows.Forms.TextBox()
        Me.ComboBoxP = New System.Windows.Forms.ComboBox()
        Me.ComboBoxD = New System.Windows.Forms.ComboBox()
        Me.ComboBoxQg = New System.Windows.Forms.ComboBox()
        Me.LabelQg = New System.Windows.Forms.Label()
        Me.LabelD = New System.Windows.Forms.Label()
        Me.LabelP = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBoxQl = New System.Windows.Forms.TextBox()
        Me.ComboBoxQl = New System.Windows.Forms.ComboBox()
        Me.LabelQl = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'TextBoxP
        '
        resources.ApplyResources(Me.TextBoxP, "TextBoxP")
        Me.TextBoxP.Name = "TextBoxP"
        '
        'TextBoxD
        '
        resources.ApplyResources(Me.TextBoxD, "TextBoxD")
        Me.TextBoxD.Name = "TextBoxD"
        '
        'TextBoxQg
        '
        resources.ApplyResources(Me.TextBoxQg, "TextBoxQg")
        Me.TextBoxQg.Name = "TextBoxQg"
        '
        'ComboBoxP
        '
        Me.ComboBoxP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxP.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxP, "ComboBoxP")
        Me.ComboBoxP.Name = "ComboBoxP"
        '
        'ComboBoxD
        '
        Me.ComboBoxD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxD.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxD, "ComboBoxD")
        Me.ComboBoxD.Name = "ComboBoxD"
        '
        'ComboBoxQg
        '
        Me.ComboBoxQg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxQg.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxQg, "ComboBoxQg")
        Me.ComboBoxQg.Name = "ComboBoxQg"
        '
        'LabelQg
        '
        resources.ApplyResources(Me.LabelQg, "LabelQg")
        Me.LabelQg.Name = "LabelQg"
        '
        'LabelD
        '
        resources.ApplyResources(Me.LabelD, "LabelD")
        Me.LabelD.Name = "LabelD"
        '
        'LabelP
        '
        resources.ApplyResources(Me.LabelP, "LabelP")
        Me.LabelP.Name = "LabelP"
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBoxQl
        '
        resources.ApplyResources(Me.TextBoxQl, "TextBoxQl")
        Me.TextBoxQl.Name = "TextBoxQl"
        '
        'ComboBoxQl
        '
        Me.ComboBoxQl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxQl.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxQl, "ComboBoxQl")
        Me.ComboBoxQl.Name = "ComboBoxQl"
        '
        'LabelQl
        '
        resources.ApplyResources(Me.LabelQl, "LabelQl")
        Me.LabelQl.Name = "LabelQl"
        '
        '_Iteration
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.LabelP)
        Me.Controls.Add(Me.LabelD)
        Me.Controls.Add(Me.LabelQl)
        Me.Controls.Add(Me.LabelQg)
        Me.Controls.Add(Me.ComboBoxQl)
        Me.Controls.Add(Me.ComboBoxQg)
        Me.Controls.Add(Me.ComboBoxD)
        Me.Controls.Add(Me.TextBoxQl)
        Me.Controls.Add(Me.ComboBoxP)
        Me.Controls.Add(Me.TextBoxQg)
        Me.Controls.Add(Me.TextBoxD)
        Me.Controls.Add(Me.TextBoxP)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "_Iteration"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxP As TextBox
    Friend WithEvents TextBoxD As TextBox
    Friend WithEvents TextBoxQg As TextBox
    Friend WithEvents ComboBoxP As ComboBox
    Friend WithEvents ComboBoxD As ComboBox
    Friend WithEvents ComboBoxQg As ComboBox
    Friend WithEvents LabelQg As Label
    Friend WithEvents LabelD As Label
    Friend WithEvents LabelP As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents TextBoxQl As TextBox
    Friend WithEvents ComboBoxQl As ComboBox
    Friend WithEvents LabelQl As Label
End Class
