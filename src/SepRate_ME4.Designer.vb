<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SepRate_ME4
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SepRate_ME4))
        Me.ComboBoxL = New System.Windows.Forms.ComboBox()
        Me.TextBoxL = New System.Windows.Forms.TextBox()
        Me.LabelL = New System.Windows.Forms.Label()
        Me.LabelWA = New System.Windows.Forms.Label()
        Me.TextBoxWA = New System.Windows.Forms.TextBox()
        Me.ComboBoxWA = New System.Windows.Forms.ComboBox()
        Me.ComboBoxA = New System.Windows.Forms.ComboBox()
        Me.TextBoxA = New System.Windows.Forms.TextBox()
        Me.LabelA = New System.Windows.Forms.Label()
        Me.ComboBoxW = New System.Windows.Forms.ComboBox()
        Me.ComboBoxX = New System.Windows.Forms.ComboBox()
        Me.TextBoxk = New System.Windows.Forms.TextBox()
        Me.TextBoxW = New System.Windows.Forms.TextBox()
        Me.TextBoxX = New System.Windows.Forms.TextBox()
        Me.LabelX = New System.Windows.Forms.Label()
        Me.LabelW = New System.Windows.Forms.Label()
        Me.Labelk = New System.Windows.Forms.Label()
        Me.ButtonGo = New System.Windows.Forms.Button()
        Me.ComboBoxk = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'ComboBoxL
        '
        Me.ComboBoxL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxL.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxL, "ComboBoxL")
        Me.ComboBoxL.Name = "ComboBoxL"
        '
        'TextBoxL
        '
        resources.ApplyResources(Me.TextBoxL, "TextBoxL")
        Me.TextBoxL.Name = "TextBoxL"
        '
        'LabelL
        '
        resources.ApplyResources(Me.LabelL, "LabelL")
        Me.LabelL.Name = "LabelL"
        '
        'LabelWA
        '
        resources.ApplyResources(Me.LabelWA, "LabelWA")
        Me.LabelWA.Name = "LabelWA"
        '
        'TextBoxWA
        '
        resources.ApplyResources(Me.TextBoxWA, "TextBoxWA")
        Me.TextBoxWA.Name = "TextBoxWA"
        Me.TextBoxWA.ReadOnly = True
        '
        'ComboBoxWA
        '
        Me.ComboBoxWA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxWA.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxWA, "ComboBoxWA")
        Me.ComboBoxWA.Name = "ComboBoxWA"
        '
        'ComboBoxA
        '
        Me.ComboBoxA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxA.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxA, "ComboBoxA")
        Me.ComboBoxA.Name = "ComboBoxA"
        '
        'TextBoxA
        '
        resources.ApplyResources(Me.TextBoxA, "TextBoxA")
        Me.TextBoxA.Name = "TextBoxA"
        Me.TextBoxA.ReadOnly = True
        '
        'LabelA
        '
        resources.ApplyResources(Me.LabelA, "LabelA")
        Me.LabelA.Name = "LabelA"
        '
        'ComboBoxW
        '
        Me.ComboBoxW.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxW.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxW, "ComboBoxW")
        Me.ComboBoxW.Name = "ComboBoxW"
        '
        'ComboBoxX
        '
        Me.ComboBoxX.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxX.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxX, "ComboBoxX")
        Me.ComboBoxX.Name = "ComboBoxX"
        '
        'TextBoxk
        '
        resources.ApplyResources(Me.TextBoxk, "TextBoxk")
        Me.TextBoxk.Name = "TextBoxk"
        '
        'TextBoxW
        '
        resources.ApplyResources(Me.TextBoxW, "TextBoxW")
        Me.TextBoxW.Name = "TextBoxW"
        '
        'TextBoxX
        '
        resources.ApplyResources(Me.TextBoxX, "TextBoxX")
        Me.TextBoxX.Name = "TextBoxX"
        '
        'LabelX
        '
        resources.ApplyResources(Me.LabelX, "LabelX")
        Me.LabelX.Name = "LabelX"
        '
        'LabelW
        '
        resources.ApplyResources(Me.LabelW, "LabelW")
        Me.LabelW.Name = "LabelW"
        '
        'Labelk
        '
        resources.ApplyResources(Me.Labelk, "Labelk")
        Me.Labelk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Labelk.Name = "Labelk"
        '
        'ButtonGo
        '
        resources.ApplyResources(Me.ButtonGo, "ButtonGo")
        Me.ButtonGo.Name = "ButtonGo"
        Me.ButtonGo.UseVisualStyleBackColor = True
        '
        'ComboBoxk
        '
        Me.ComboBoxk.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxk.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxk, "ComboBoxk")
        Me.ComboBoxk.Name = "ComboBoxk"
        '
        'SepRate_ME4
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.ButtonGo)
        Me.Controls.Add(Me.ComboBoxk)
        Me.Controls.Add(Me.ComboBoxL)
        Me.Controls.Add(Me.TextBoxL)
        Me.Controls.Add(Me.LabelL)
        Me.Controls.Add(Me.LabelWA)
        Me.Controls.Add(Me.TextBoxWA)
        Me.Controls.Add(Me.ComboBoxWA)
        Me.Controls.Add(Me.ComboBoxA)
        Me.Controls.Add(Me.TextBoxA)
        Me.Controls.Add(Me.LabelA)
        Me.Controls.Add(Me.ComboBoxW)
        Me.Controls.Add(Me.ComboBoxX)
        Me.Controls.Add(Me.TextBoxk)
        Me.Controls.Add(Me.TextBoxW)
        Me.Controls.Add(Me.TextBoxX)
        Me.Controls.Add(Me.LabelX)
        Me.Controls.Add(Me.LabelW)
        Me.Controls.Add(Me.Labelk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SepRate_ME4"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBoxL As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxL As System.Windows.Forms.TextBox
    Friend WithEvents LabelL As System.Windows.Forms.Label
    Friend WithEvents LabelWA As System.Windows.Forms.Label
    Friend WithEvents TextBoxWA As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxWA As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxA As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxA As System.Windows.Forms.TextBox
    Friend WithEvents LabelA As System.Windows.Forms.Label
    Friend WithEvents ComboBoxW As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxX As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxk As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxW As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxX As System.Windows.Forms.TextBox
    Friend WithEvents LabelX As System.Windows.Forms.Label
    Friend WithEvents LabelW As System.Windows.Forms.Label
    Friend WithEvents Labelk As System.Windows.Forms.Label
    Friend WithEvents ButtonGo As System.Windows.Forms.Button
    Friend WithEvents ComboBoxk As System.Windows.Forms.ComboBox

End Class
