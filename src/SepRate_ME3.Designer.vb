<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SepRate_ME3
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SepRate_ME3))
        Me.ComboBoxA = New System.Windows.Forms.ComboBox()
        Me.LabelA = New System.Windows.Forms.Label()
        Me.TextBoxA = New System.Windows.Forms.TextBox()
        Me.ComboBoxH = New System.Windows.Forms.ComboBox()
        Me.Labelk = New System.Windows.Forms.Label()
        Me.LabelH = New System.Windows.Forms.Label()
        Me.TextBoxk = New System.Windows.Forms.TextBox()
        Me.TextBoxH = New System.Windows.Forms.TextBox()
        Me.ButtonGo = New System.Windows.Forms.Button()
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
        'LabelA
        '
        resources.ApplyResources(Me.LabelA, "LabelA")
        Me.LabelA.Name = "LabelA"
        '
        'TextBoxA
        '
        resources.ApplyResources(Me.TextBoxA, "TextBoxA")
        Me.TextBoxA.Name = "TextBoxA"
        Me.TextBoxA.ReadOnly = True
        '
        'ComboBoxH
        '
        Me.ComboBoxH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxH.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxH, "ComboBoxH")
        Me.ComboBoxH.Name = "ComboBoxH"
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
        'TextBoxH
        '
        resources.ApplyResources(Me.TextBoxH, "TextBoxH")
        Me.TextBoxH.Name = "TextBoxH"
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
        'SepRate_ME3
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.ButtonGo)
        Me.Controls.Add(Me.ComboBoxA)
        Me.Controls.Add(Me.LabelA)
        Me.Controls.Add(Me.TextBoxA)
        Me.Controls.Add(Me.ComboBoxk)
        Me.Controls.Add(Me.ComboBoxH)
        Me.Controls.Add(Me.Labelk)
        Me.Controls.Add(Me.LabelH)
        Me.Controls.Add(Me.TextBoxk)
        Me.Controls.Add(Me.TextBoxH)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SepRate_ME3"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBoxA As System.Windows.Forms.ComboBox
    Friend WithEvents LabelA As System.Windows.Forms.Label
    Friend WithEvents TextBoxA As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxH As System.Windows.Forms.ComboBox
    Friend WithEvents Labelk As System.Windows.Forms.Label
    Friend WithEvents LabelH As System.Windows.Forms.Label
    Friend WithEvents TextBoxk As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxH As System.Windows.Forms.TextBox
    Friend WithEvents ButtonGo As System.Windows.Forms.Button
    Friend WithEvents ComboBoxk As System.Windows.Forms.ComboBox
End Class
