<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SepRate_ME2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SepRate_ME2))
        Me.ComboBoxA = New System.Windows.Forms.ComboBox()
        Me.TextBoxA = New System.Windows.Forms.TextBox()
        Me.LabelA = New System.Windows.Forms.Label()
        Me.ComboBoxW = New System.Windows.Forms.ComboBox()
        Me.ComboBoxH = New System.Windows.Forms.ComboBox()
        Me.LabelW = New System.Windows.Forms.Label()
        Me.Labelk = New System.Windows.Forms.Label()
        Me.LabelH = New System.Windows.Forms.Label()
        Me.TextBoxk = New System.Windows.Forms.TextBox()
        Me.TextBoxW = New System.Windows.Forms.TextBox()
        Me.TextBoxH = New System.Windows.Forms.TextBox()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ComboBoxk = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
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
        'ComboBoxH
        '
        Me.ComboBoxH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxH.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxH, "ComboBoxH")
        Me.ComboBoxH.Name = "ComboBoxH"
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
        'LabelH
        '
        resources.ApplyResources(Me.LabelH, "LabelH")
        Me.LabelH.Name = "LabelH"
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
        'TextBoxH
        '
        resources.ApplyResources(Me.TextBoxH, "TextBoxH")
        Me.TextBoxH.Name = "TextBoxH"
        '
        'ButtonOK
        '
        resources.ApplyResources(Me.ButtonOK, "ButtonOK")
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ComboBoxk
        '
        Me.ComboBoxk.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxk.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxk, "ComboBoxk")
        Me.ComboBoxk.Name = "ComboBoxk"
        '
        'SepRate_ME2
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ComboBoxA)
        Me.Controls.Add(Me.TextBoxA)
        Me.Controls.Add(Me.LabelA)
        Me.Controls.Add(Me.ComboBoxW)
        Me.Controls.Add(Me.ComboBoxk)
        Me.Controls.Add(Me.ComboBoxH)
        Me.Controls.Add(Me.LabelW)
        Me.Controls.Add(Me.Labelk)
        Me.Controls.Add(Me.LabelH)
        Me.Controls.Add(Me.TextBoxk)
        Me.Controls.Add(Me.TextBoxW)
        Me.Controls.Add(Me.TextBoxH)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SepRate_ME2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ComboBoxA As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxA As System.Windows.Forms.TextBox
    Friend WithEvents LabelA As System.Windows.Forms.Label
    Friend WithEvents ComboBoxW As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxH As System.Windows.Forms.ComboBox
    Friend WithEvents LabelW As System.Windows.Forms.Label
    Friend WithEvents Labelk As System.Windows.Forms.Label
    Friend WithEvents LabelH As System.Windows.Forms.Label
    Friend WithEvents TextBoxk As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxW As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxH As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ComboBoxk As System.Windows.Forms.ComboBox
End Class
