<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HeaderRate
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HeaderRate))
        Me.LabelSG = New System.Windows.Forms.Label()
        Me.TextBoxSG = New System.Windows.Forms.TextBox()
        Me.Labelk = New System.Windows.Forms.Label()
        Me.TextBoxk = New System.Windows.Forms.TextBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBoxUnidades = New System.Windows.Forms.ComboBox()
        Me.LabelMa = New System.Windows.Forms.Label()
        Me.TextBoxMa = New System.Windows.Forms.TextBox()
        Me.ComboBoxT = New System.Windows.Forms.ComboBox()
        Me.ComboBoxP = New System.Windows.Forms.ComboBox()
        Me.TextBoxT = New System.Windows.Forms.TextBox()
        Me.LabelT = New System.Windows.Forms.Label()
        Me.TextBoxP = New System.Windows.Forms.TextBox()
        Me.LabelP = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TextBoxZ = New System.Windows.Forms.TextBox()
        Me.TextBoxVs = New System.Windows.Forms.TextBox()
        Me.TextBoxPV2 = New System.Windows.Forms.TextBox()
        Me.TextBoxV = New System.Windows.Forms.TextBox()
        Me.LabelZ = New System.Windows.Forms.Label()
        Me.LabelVs = New System.Windows.Forms.Label()
        Me.ComboBoxVs = New System.Windows.Forms.ComboBox()
        Me.LabelPV2 = New System.Windows.Forms.Label()
        Me.LabelV = New System.Windows.Forms.Label()
        Me.ComboBoxV = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LabelSG
        '
        resources.ApplyResources(Me.LabelSG, "LabelSG")
        Me.LabelSG.Name = "LabelSG"
        '
        'TextBoxSG
        '
        resources.ApplyResources(Me.TextBoxSG, "TextBoxSG")
        Me.TextBoxSG.Name = "TextBoxSG"
        Me.ToolTip1.SetToolTip(Me.TextBoxSG, resources.GetString("TextBoxSG.ToolTip"))
        '
        'Labelk
        '
        resources.ApplyResources(Me.Labelk, "Labelk")
        Me.Labelk.Name = "Labelk"
        '
        'TextBoxk
        '
        resources.ApplyResources(Me.TextBoxk, "TextBoxk")
        Me.TextBoxk.Name = "TextBoxk"
        Me.ToolTip1.SetToolTip(Me.TextBoxk, resources.GetString("TextBoxk.ToolTip"))
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        resources.ApplyResources(Me.ListView1, "ListView1")
        Me.ListView1.Name = "ListView1"
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        resources.ApplyResources(Me.ColumnHeader1, "ColumnHeader1")
        '
        'ColumnHeader2
        '
        resources.ApplyResources(Me.ColumnHeader2, "ColumnHeader2")
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'ComboBoxUnidades
        '
        Me.ComboBoxUnidades.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxUnidades.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxUnidades, "ComboBoxUnidades")
        Me.ComboBoxUnidades.Name = "ComboBoxUnidades"
        Me.ToolTip1.SetToolTip(Me.ComboBoxUnidades, resources.GetString("ComboBoxUnidades.ToolTip"))
        '
        'LabelMa
        '
        resources.ApplyResources(Me.LabelMa, "LabelMa")
        Me.LabelMa.Name = "LabelMa"
        '
        'TextBoxMa
        '
        resources.ApplyResources(Me.TextBoxMa, "TextBoxMa")
        Me.TextBoxMa.Name = "TextBoxMa"
        Me.ToolTip1.SetToolTip(Me.TextBoxMa, resources.GetString("TextBoxMa.ToolTip"))
        '
        'ComboBoxT
        '
        Me.ComboBoxT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxT.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxT, "ComboBoxT")
        Me.ComboBoxT.Name = "ComboBoxT"
        '
        'ComboBoxP
        '
        Me.ComboBoxP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxP.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxP, "ComboBoxP")
        Me.ComboBoxP.Name = "ComboBoxP"
        '
        'TextBoxT
        '
        resources.ApplyResources(Me.TextBoxT, "TextBoxT")
        Me.TextBoxT.Name = "TextBoxT"
        Me.ToolTip1.SetToolTip(Me.TextBoxT, resources.GetString("TextBoxT.ToolTip"))
        '
        'LabelT
        '
        resources.ApplyResources(Me.LabelT, "LabelT")
        Me.LabelT.Name = "LabelT"
        '
        'TextBoxP
        '
        resources.ApplyResources(Me.TextBoxP, "TextBoxP")
        Me.TextBoxP.Name = "TextBoxP"
        Me.ToolTip1.SetToolTip(Me.TextBoxP, resources.GetString("TextBoxP.ToolTip"))
        '
        'LabelP
        '
        resources.ApplyResources(Me.LabelP, "LabelP")
        Me.LabelP.Name = "LabelP"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 50000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'TextBoxZ
        '
        resources.ApplyResources(Me.TextBoxZ, "TextBoxZ")
        Me.TextBoxZ.Name = "TextBoxZ"
        Me.ToolTip1.SetToolTip(Me.TextBoxZ, resources.GetString("TextBoxZ.ToolTip"))
        '
        'TextBoxVs
        '
        resources.ApplyResources(Me.TextBoxVs, "TextBoxVs")
        Me.TextBoxVs.Name = "TextBoxVs"
        Me.TextBoxVs.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.TextBoxVs, resources.GetString("TextBoxVs.ToolTip"))
        '
        'TextBoxPV2
        '
        resources.ApplyResources(Me.TextBoxPV2, "TextBoxPV2")
        Me.TextBoxPV2.Name = "TextBoxPV2"
        Me.TextBoxPV2.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.TextBoxPV2, resources.GetString("TextBoxPV2.ToolTip"))
        '
        'TextBoxV
        '
        resources.ApplyResources(Me.TextBoxV, "TextBoxV")
        Me.TextBoxV.Name = "TextBoxV"
        Me.TextBoxV.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.TextBoxV, resources.GetString("TextBoxV.ToolTip"))
        '
        'LabelZ
        '
        resources.ApplyResources(Me.LabelZ, "LabelZ")
        Me.LabelZ.Name = "LabelZ"
        '
        'LabelVs
        '
        resources.ApplyResources(Me.LabelVs, "LabelVs")
        Me.LabelVs.Name = "LabelVs"
        '
        'ComboBoxVs
        '
        Me.ComboBoxVs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVs.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxVs, "ComboBoxVs")
        Me.ComboBoxVs.Name = "ComboBoxVs"
        '
        'LabelPV2
        '
        resources.ApplyResources(Me.LabelPV2, "LabelPV2")
        Me.LabelPV2.Name = "LabelPV2"
        '
        'LabelV
        '
        resources.ApplyResources(Me.LabelV, "LabelV")
        Me.LabelV.Name = "LabelV"
        '
        'ComboBoxV
        '
        Me.ComboBoxV.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxV.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxV, "ComboBoxV")
        Me.ComboBoxV.Name = "ComboBoxV"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'HeaderRate
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ComboBoxV)
        Me.Controls.Add(Me.ComboBoxVs)
        Me.Controls.Add(Me.ComboBoxT)
        Me.Controls.Add(Me.ComboBoxP)
        Me.Controls.Add(Me.TextBoxV)
        Me.Controls.Add(Me.LabelV)
        Me.Controls.Add(Me.TextBoxVs)
        Me.Controls.Add(Me.LabelVs)
        Me.Controls.Add(Me.TextBoxT)
        Me.Controls.Add(Me.LabelT)
        Me.Controls.Add(Me.TextBoxP)
        Me.Controls.Add(Me.LabelP)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.ComboBoxUnidades)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBoxPV2)
        Me.Controls.Add(Me.LabelPV2)
        Me.Controls.Add(Me.TextBoxZ)
        Me.Controls.Add(Me.LabelZ)
        Me.Controls.Add(Me.TextBoxMa)
        Me.Controls.Add(Me.LabelMa)
        Me.Controls.Add(Me.TextBoxk)
        Me.Controls.Add(Me.Labelk)
        Me.Controls.Add(Me.TextBoxSG)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LabelSG)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HeaderRate"
        Me.ShowIcon = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelSG As System.Windows.Forms.Label
    Friend WithEvents TextBoxSG As System.Windows.Forms.TextBox
    Friend WithEvents Labelk As System.Windows.Forms.Label
    Friend WithEvents TextBoxk As System.Windows.Forms.TextBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxUnidades As System.Windows.Forms.ComboBox
    Friend WithEvents LabelMa As System.Windows.Forms.Label
    Friend WithEvents TextBoxMa As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxT As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxP As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxT As System.Windows.Forms.TextBox
    Friend WithEvents LabelT As System.Windows.Forms.Label
    Friend WithEvents TextBoxP As System.Windows.Forms.TextBox
    Friend WithEvents LabelP As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LabelZ As System.Windows.Forms.Label
    Friend WithEvents TextBoxZ As System.Windows.Forms.TextBox
    Friend WithEvents LabelVs As System.Windows.Forms.Label
    Friend WithEvents TextBoxVs As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxVs As System.Windows.Forms.ComboBox
    Friend WithEvents LabelPV2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPV2 As System.Windows.Forms.TextBox
    Friend WithEvents LabelV As System.Windows.Forms.Label
    Friend WithEvents TextBoxV As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxV As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
