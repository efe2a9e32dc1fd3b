<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBox1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutBox1))
        Me.LabelLegales = New System.Windows.Forms.Label()
        Me.LabelCopy1 = New System.Windows.Forms.Label()
        Me.LabelCopy2 = New System.Windows.Forms.Label()
        Me.LabelCopy3 = New System.Windows.Forms.Label()
        Me.LabelCopy4 = New System.Windows.Forms.Label()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelLegales
        '
        resources.ApplyResources(Me.LabelLegales, "LabelLegales")
        Me.LabelLegales.Name = "LabelLegales"
        '
        'LabelCopy1
        '
        resources.ApplyResources(Me.LabelCopy1, "LabelCopy1")
        Me.LabelCopy1.Name = "LabelCopy1"
        '
        'LabelCopy2
        '
        resources.ApplyResources(Me.LabelCopy2, "LabelCopy2")
        Me.LabelCopy2.Name = "LabelCopy2"
        '
        'LabelCopy3
        '
        resources.ApplyResources(Me.LabelCopy3, "LabelCopy3")
        Me.LabelCopy3.Name = "LabelCopy3"
        '
        'LabelCopy4
        '
        resources.ApplyResources(Me.LabelCopy4, "LabelCopy4")
        Me.LabelCopy4.Name = "LabelCopy4"
        '
        'ButtonOK
        '
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        resources.ApplyResources(Me.ButtonOK, "ButtonOK")
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'AboutBox1
        '
        Me.AcceptButton = Me.ButtonOK
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.LabelCopy4)
        Me.Controls.Add(Me.LabelCopy3)
        Me.Controls.Add(Me.LabelCopy2)
        Me.Controls.Add(Me.LabelCopy1)
        Me.Controls.Add(Me.LabelLegales)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutBox1"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelLegales As System.Windows.Forms.Label
    Friend WithEvents LabelCopy1 As System.Windows.Forms.Label
    Friend WithEvents LabelCopy2 As System.Windows.Forms.Label
    Friend WithEvents LabelCopy3 As System.Windows.Forms.Label
    Friend WithEvents LabelCopy4 As System.Windows.Forms.Label
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
End Class
