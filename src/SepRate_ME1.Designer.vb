Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SepRate_ME1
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
        Dim resources As ComponentResourceManager = New ComponentResourceManager(GetType(SepRate_ME1))
        Me.LabelA = New System.Windows.Forms.Label()
        Me.TextBoxA = New System.Windows.Forms.TextBox()
        Me.ComboBoxA = New System.Windows.Forms.ComboBox()
        Me.Labelk = New System.Windows.Forms.Label()
        Me.TextBoxk = New System.Windows.Forms.TextBox()
        Me.LabelD = New System.Windows.Forms.Label()
        Me.TextBoxD = New System.Windows.Forms.TextBox()
        Me.ComboBoxD = New System.Windows.Forms.ComboBox()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ComboBoxk = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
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
        'ComboBoxA
        '
        Me.ComboBoxA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxA.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxA, "ComboBoxA")
        Me.ComboBoxA.Name = "ComboBoxA"
        '
        'Labelk
        '
        resources.ApplyResources(Me.Labelk, "Labelk")
        Me.Labelk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Labelk.Name = "Labelk"
        '
        'TextBoxk
        '
        resources.ApplyResources(Me.TextBoxk, "TextBoxk")
        Me.TextBoxk.Name = "TextBoxk"
        '
        'LabelD
        '
        resources.ApplyResources(Me.LabelD, "LabelD")
        Me.LabelD.Name = "LabelD"
        '
        'TextBoxD
        '
        resources.ApplyResources(Me.TextBoxD, "TextBoxD")
        Me.TextBoxD.Name = "TextBoxD"
        '
        'ComboBoxD
        '
        Me.ComboBoxD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxD.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxD, "ComboBoxD")
        Me.ComboBoxD.Name = "ComboBoxD"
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
        'SepRate_ME1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.LabelA)
        Me.Controls.Add(Me.TextBoxA)
        Me.Controls.Add(Me.LabelD)
        Me.Controls.Add(Me.ComboBoxA)
        Me.Controls.Add(Me.ComboBoxk)
        Me.Controls.Add(Me.ComboBoxD)
        Me.Controls.Add(Me.TextBoxD)
        Me.Controls.Add(Me.TextBoxk)
        Me.Controls.Add(Me.Labelk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SepRate_ME1"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelA As System.Windows.Forms.Label
    Friend WithEvents TextBoxA As TextBox
    Friend WithEvents ComboBoxA As ComboBox
    Friend WithEvents Labelk As Label
    Friend WithEvents TextBoxk As TextBox
    Friend WithEvents LabelD As Label
    Friend WithEvents TextBoxD As TextBox
    Friend WithEvents ComboBoxD As ComboBox
    Friend WithEvents ButtonOK As Button
    Friend WithEvents ComboBoxk As System.Windows.Forms.ComboBox
End Class
