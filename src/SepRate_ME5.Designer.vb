<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SepRate_ME5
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SepRate_ME5))
        Me.LabelDd = New System.Windows.Forms.Label()
        Me.TextBoxDd = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxVcoeff = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelVcoeff = New System.Windows.Forms.Label()
        Me.ButtonGo = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelDd
        '
        resources.ApplyResources(Me.LabelDd, "LabelDd")
        Me.LabelDd.Name = "LabelDd"
        '
        'TextBoxDd
        '
        resources.ApplyResources(Me.TextBoxDd, "TextBoxDd")
        Me.TextBoxDd.Name = "TextBoxDd"
        Me.ToolTip1.SetToolTip(Me.TextBoxDd, resources.GetString("TextBoxDd.ToolTip"))
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'TextBoxVcoeff
        '
        resources.ApplyResources(Me.TextBoxVcoeff, "TextBoxVcoeff")
        Me.TextBoxVcoeff.Name = "TextBoxVcoeff"
        Me.ToolTip1.SetToolTip(Me.TextBoxVcoeff, resources.GetString("TextBoxVcoeff.ToolTip"))
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'LabelVcoeff
        '
        resources.ApplyResources(Me.LabelVcoeff, "LabelVcoeff")
        Me.LabelVcoeff.Name = "LabelVcoeff"
        '
        'ButtonGo
        '
        resources.ApplyResources(Me.ButtonGo, "ButtonGo")
        Me.ButtonGo.Name = "ButtonGo"
        Me.ButtonGo.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.LabelVcoeff)
        Me.Panel1.Controls.Add(Me.TextBoxVcoeff)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'SepRate_ME5
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ButtonGo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LabelDd)
        Me.Controls.Add(Me.TextBoxDd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SepRate_ME5"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelDd As System.Windows.Forms.Label
    Friend WithEvents TextBoxDd As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxVcoeff As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelVcoeff As System.Windows.Forms.Label
    Friend WithEvents ButtonGo As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
