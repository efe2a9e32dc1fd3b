<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TwoSize
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TwoSize))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxAutoZ = New System.Windows.Forms.CheckBox()
        Me.LabelC = New System.Windows.Forms.Label()
        Me.LabelT = New System.Windows.Forms.Label()
        Me.LabelP = New System.Windows.Forms.Label()
        Me.LabelRho = New System.Windows.Forms.Label()
        Me.LabelQl = New System.Windows.Forms.Label()
        Me.LabelZ = New System.Windows.Forms.Label()
        Me.LabelSG = New System.Windows.Forms.Label()
        Me.LabelQg = New System.Windows.Forms.Label()
        Me.TextBoxC = New System.Windows.Forms.TextBox()
        Me.TextBoxT = New System.Windows.Forms.TextBox()
        Me.ComboBoxT = New System.Windows.Forms.ComboBox()
        Me.TextBoxP = New System.Windows.Forms.TextBox()
        Me.ComboBoxP = New System.Windows.Forms.ComboBox()
        Me.TextBoxRho = New System.Windows.Forms.TextBox()
        Me.ComboBoxRho = New System.Windows.Forms.ComboBox()
        Me.TextBoxQl = New System.Windows.Forms.TextBox()
        Me.ComboBoxQl = New System.Windows.Forms.ComboBox()
        Me.TextBoxZ = New System.Windows.Forms.TextBox()
        Me.TextBoxSG = New System.Windows.Forms.TextBox()
        Me.TextBoxQg = New System.Windows.Forms.TextBox()
        Me.ComboBoxQg = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBoxVe = New System.Windows.Forms.TextBox()
        Me.ButtonCalc = New System.Windows.Forms.Button()
        Me.TextBoxD = New System.Windows.Forms.TextBox()
        Me.TextBoxA = New System.Windows.Forms.TextBox()
        Me.ComboBoxA = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelD = New System.Windows.Forms.Label()
        Me.ComboBoxVe = New System.Windows.Forms.ComboBox()
        Me.LabelA = New System.Windows.Forms.Label()
        Me.TextBoxRhoM = New System.Windows.Forms.TextBox()
        Me.LabelVe = New System.Windows.Forms.Label()
        Me.ComboBoxRhoM = New System.Windows.Forms.ComboBox()
        Me.LabelRhoM = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBoxAutoZ)
        Me.GroupBox1.Controls.Add(Me.LabelC)
        Me.GroupBox1.Controls.Add(Me.LabelT)
        Me.GroupBox1.Controls.Add(Me.LabelP)
        Me.GroupBox1.Controls.Add(Me.LabelRho)
        Me.GroupBox1.Controls.Add(Me.LabelQl)
        Me.GroupBox1.Controls.Add(Me.LabelZ)
        Me.GroupBox1.Controls.Add(Me.LabelSG)
        Me.GroupBox1.Controls.Add(Me.LabelQg)
        Me.GroupBox1.Controls.Add(Me.TextBoxC)
        Me.GroupBox1.Controls.Add(Me.TextBoxT)
        Me.GroupBox1.Controls.Add(Me.ComboBoxT)
        Me.GroupBox1.Controls.Add(Me.TextBoxP)
        Me.GroupBox1.Controls.Add(Me.ComboBoxP)
        Me.GroupBox1.Controls.Add(Me.TextBoxRho)
        Me.GroupBox1.Controls.Add(Me.ComboBoxRho)
        Me.GroupBox1.Controls.Add(Me.TextBoxQl)
        Me.GroupBox1.Controls.Add(Me.ComboBoxQl)
        Me.GroupBox1.Controls.Add(Me.TextBoxZ)
        Me.GroupBox1.Controls.Add(Me.TextBoxSG)
        Me.GroupBox1.Controls.Add(Me.TextBoxQg)
        Me.GroupBox1.Controls.Add(Me.ComboBoxQg)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'CheckBoxAutoZ
        '
        resources.ApplyResources(Me.CheckBoxAutoZ, "CheckBoxAutoZ")
        Me.CheckBoxAutoZ.Name = "CheckBoxAutoZ"
        Me.ToolTip1.SetToolTip(Me.CheckBoxAutoZ, resources.GetString("CheckBoxAutoZ.ToolTip"))
        Me.CheckBoxAutoZ.UseVisualStyleBackColor = True
        '
        'LabelC
        '
        resources.ApplyResources(Me.LabelC, "LabelC")
        Me.LabelC.Name = "LabelC"
        '
        'LabelT
        '
        resources.ApplyResources(Me.LabelT, "LabelT")
        Me.LabelT.Name = "LabelT"
        '
        'LabelP
        '
        resources.ApplyResources(Me.LabelP, "LabelP")
        Me.LabelP.Name = "LabelP"
        '
        'LabelRho
        '
        resources.ApplyResources(Me.LabelRho, "LabelRho")
        Me.LabelRho.Name = "LabelRho"
        '
        'LabelQl
        '
        resources.ApplyResources(Me.LabelQl, "LabelQl")
        Me.LabelQl.Name = "LabelQl"
        '
        'LabelZ
        '
        resources.ApplyResources(Me.LabelZ, "LabelZ")
        Me.LabelZ.Name = "LabelZ"
        '
        'LabelSG
        '
        resources.ApplyResources(Me.LabelSG, "LabelSG")
        Me.LabelSG.Name = "LabelSG"
        '
        'LabelQg
        '
        resources.ApplyResources(Me.LabelQg, "LabelQg")
        Me.LabelQg.Name = "LabelQg"
        '
        'TextBoxC
        '
        resources.ApplyResources(Me.TextBoxC, "TextBoxC")
        Me.TextBoxC.Name = "TextBoxC"
        Me.ToolTip1.SetToolTip(Me.TextBoxC, resources.GetString("TextBoxC.ToolTip"))
        '
        'TextBoxT
        '
        resources.ApplyResources(Me.TextBoxT, "TextBoxT")
        Me.TextBoxT.Name = "TextBoxT"
        Me.ToolTip1.SetToolTip(Me.TextBoxT, resources.GetString("TextBoxT.ToolTip"))
        '
        'ComboBoxT
        '
        Me.ComboBoxT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxT.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxT, "ComboBoxT")
        Me.ComboBoxT.Name = "ComboBoxT"
        '
        'TextBoxP
        '
        resources.ApplyResources(Me.TextBoxP, "TextBoxP")
        Me.TextBoxP.Name = "TextBoxP"
        Me.ToolTip1.SetToolTip(Me.TextBoxP, resources.GetString("TextBoxP.ToolTip"))
        '
        'ComboBoxP
        '
        Me.ComboBoxP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxP.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxP, "ComboBoxP")
        Me.ComboBoxP.Name = "ComboBoxP"
        '
        'TextBoxRho
        '
        resources.ApplyResources(Me.TextBoxRho, "TextBoxRho")
        Me.TextBoxRho.Name = "TextBoxRho"
        Me.ToolTip1.SetToolTip(Me.TextBoxRho, resources.GetString("TextBoxRho.ToolTip"))
        '
        'ComboBoxRho
        '
        Me.ComboBoxRho.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRho.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxRho, "ComboBoxRho")
        Me.ComboBoxRho.Name = "ComboBoxRho"
        '
        'TextBoxQl
        '
        resources.ApplyResources(Me.TextBoxQl, "TextBoxQl")
        Me.TextBoxQl.Name = "TextBoxQl"
        Me.ToolTip1.SetToolTip(Me.TextBoxQl, resources.GetString("TextBoxQl.ToolTip"))
        '
        'ComboBoxQl
        '
        Me.ComboBoxQl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxQl.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxQl, "ComboBoxQl")
        Me.ComboBoxQl.Name = "ComboBoxQl"
        '
        'TextBoxZ
        '
        resources.ApplyResources(Me.TextBoxZ, "TextBoxZ")
        Me.TextBoxZ.Name = "TextBoxZ"
        Me.ToolTip1.SetToolTip(Me.TextBoxZ, resources.GetString("TextBoxZ.ToolTip"))
        '
        'TextBoxSG
        '
        resources.ApplyResources(Me.TextBoxSG, "TextBoxSG")
        Me.TextBoxSG.Name = "TextBoxSG"
        Me.ToolTip1.SetToolTip(Me.TextBoxSG, resources.GetString("TextBoxSG.ToolTip"))
        '
        'TextBoxQg
        '
        resources.ApplyResources(Me.TextBoxQg, "TextBoxQg")
        Me.TextBoxQg.Name = "TextBoxQg"
        Me.ToolTip1.SetToolTip(Me.TextBoxQg, resources.GetString("TextBoxQg.ToolTip"))
        '
        'ComboBoxQg
        '
        Me.ComboBoxQg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxQg.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxQg, "ComboBoxQg")
        Me.ComboBoxQg.Name = "ComboBoxQg"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBoxVe)
        Me.GroupBox2.Controls.Add(Me.ButtonCalc)
        Me.GroupBox2.Controls.Add(Me.TextBoxD)
        Me.GroupBox2.Controls.Add(Me.TextBoxA)
        Me.GroupBox2.Controls.Add(Me.ComboBoxA)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.LabelD)
        Me.GroupBox2.Controls.Add(Me.ComboBoxVe)
        Me.GroupBox2.Controls.Add(Me.LabelA)
        Me.GroupBox2.Controls.Add(Me.TextBoxRhoM)
        Me.GroupBox2.Controls.Add(Me.LabelVe)
        Me.GroupBox2.Controls.Add(Me.ComboBoxRhoM)
        Me.GroupBox2.Controls.Add(Me.LabelRhoM)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'TextBoxVe
        '
        resources.ApplyResources(Me.TextBoxVe, "TextBoxVe")
        Me.TextBoxVe.Name = "TextBoxVe"
        Me.TextBoxVe.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.TextBoxVe, resources.GetString("TextBoxVe.ToolTip"))
        '
        'ButtonCalc
        '
        resources.ApplyResources(Me.ButtonCalc, "ButtonCalc")
        Me.ButtonCalc.Name = "ButtonCalc"
        Me.ButtonCalc.UseVisualStyleBackColor = True
        '
        'TextBoxD
        '
        resources.ApplyResources(Me.TextBoxD, "TextBoxD")
        Me.TextBoxD.Name = "TextBoxD"
        Me.TextBoxD.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.TextBoxD, resources.GetString("TextBoxD.ToolTip"))
        '
        'TextBoxA
        '
        resources.ApplyResources(Me.TextBoxA, "TextBoxA")
        Me.TextBoxA.Name = "TextBoxA"
        Me.TextBoxA.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.TextBoxA, resources.GetString("TextBoxA.ToolTip"))
        '
        'ComboBoxA
        '
        Me.ComboBoxA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxA.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxA, "ComboBoxA")
        Me.ComboBoxA.Name = "ComboBoxA"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'LabelD
        '
        resources.ApplyResources(Me.LabelD, "LabelD")
        Me.LabelD.Name = "LabelD"
        '
        'ComboBoxVe
        '
        Me.ComboBoxVe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVe.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxVe, "ComboBoxVe")
        Me.ComboBoxVe.Name = "ComboBoxVe"
        '
        'LabelA
        '
        resources.ApplyResources(Me.LabelA, "LabelA")
        Me.LabelA.Name = "LabelA"
        '
        'TextBoxRhoM
        '
        resources.ApplyResources(Me.TextBoxRhoM, "TextBoxRhoM")
        Me.TextBoxRhoM.Name = "TextBoxRhoM"
        Me.TextBoxRhoM.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.TextBoxRhoM, resources.GetString("TextBoxRhoM.ToolTip"))
        '
        'LabelVe
        '
        resources.ApplyResources(Me.LabelVe, "LabelVe")
        Me.LabelVe.Name = "LabelVe"
        '
        'ComboBoxRhoM
        '
        Me.ComboBoxRhoM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRhoM.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxRhoM, "ComboBoxRhoM")
        Me.ComboBoxRhoM.Name = "ComboBoxRhoM"
        '
        'LabelRhoM
        '
        resources.ApplyResources(Me.LabelRhoM, "LabelRhoM")
        Me.LabelRhoM.Name = "LabelRhoM"
        '
        'TwoSize
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TwoSize"
        Me.ShowIcon = False
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxQg As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxQg As System.Windows.Forms.ComboBox
    Friend WithEvents LabelQg As System.Windows.Forms.Label
    Friend WithEvents LabelT As System.Windows.Forms.Label
    Friend WithEvents LabelP As System.Windows.Forms.Label
    Friend WithEvents LabelRho As System.Windows.Forms.Label
    Friend WithEvents LabelQl As System.Windows.Forms.Label
    Friend WithEvents LabelZ As System.Windows.Forms.Label
    Friend WithEvents LabelSG As System.Windows.Forms.Label
    Friend WithEvents TextBoxT As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxT As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxP As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxP As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxRho As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxRho As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxQl As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxQl As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxZ As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSG As System.Windows.Forms.TextBox
    Friend WithEvents LabelC As System.Windows.Forms.Label
    Friend WithEvents TextBoxC As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxD As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxA As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxA As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxVe As System.Windows.Forms.TextBox
    Friend WithEvents LabelD As System.Windows.Forms.Label
    Friend WithEvents ComboBoxVe As System.Windows.Forms.ComboBox
    Friend WithEvents LabelA As System.Windows.Forms.Label
    Friend WithEvents TextBoxRhoM As System.Windows.Forms.TextBox
    Friend WithEvents LabelVe As System.Windows.Forms.Label
    Friend WithEvents ComboBoxRhoM As System.Windows.Forms.ComboBox
    Friend WithEvents LabelRhoM As System.Windows.Forms.Label
    Friend WithEvents ButtonCalc As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CheckBoxAutoZ As System.Windows.Forms.CheckBox
End Class
