<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GasValve
    Inherits System.Windows.Forms.Form

    'Form invalida a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GasValve))
        Me.ButtonCalc = New System.Windows.Forms.Button()
        Me.LabelCv = New System.Windows.Forms.Label()
        Me.LabelSG = New System.Windows.Forms.Label()
        Me.LabelP1 = New System.Windows.Forms.Label()
        Me.LabelQ = New System.Windows.Forms.Label()
        Me.TextBoxCv = New System.Windows.Forms.TextBox()
        Me.TextBoxSG = New System.Windows.Forms.TextBox()
        Me.TextBoxP1 = New System.Windows.Forms.TextBox()
        Me.ComboBoxP1 = New System.Windows.Forms.ComboBox()
        Me.TextBoxQ = New System.Windows.Forms.TextBox()
        Me.ComboBoxQ = New System.Windows.Forms.ComboBox()
        Me.ComboBoxT = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ComboBoxDP = New System.Windows.Forms.ComboBox()
        Me.TextBoxDP = New System.Windows.Forms.TextBox()
        Me.TextBoxT = New System.Windows.Forms.TextBox()
        Me.LabelDP = New System.Windows.Forms.Label()
        Me.LabelT = New System.Windows.Forms.Label()
        Me.TextBoxCpCv = New System.Windows.Forms.TextBox()
        Me.LabelCpCv = New System.Windows.Forms.Label()
        Me.TextBoxXc = New System.Windows.Forms.TextBox()
        Me.LabelXc = New System.Windows.Forms.Label()
        Me.TextBoxZ = New System.Windows.Forms.TextBox()
        Me.LabelZ = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ButtonCalc
        '
        resources.ApplyResources(Me.ButtonCalc, "ButtonCalc")
        Me.ButtonCalc.Name = "ButtonCalc"
        Me.ButtonCalc.UseVisualStyleBackColor = True
        '
        'LabelCv
        '
        resources.ApplyResources(Me.LabelCv, "LabelCv")
        Me.LabelCv.Name = "LabelCv"
        '
        'LabelSG
        '
        resources.ApplyResources(Me.LabelSG, "LabelSG")
        Me.LabelSG.Name = "LabelSG"
        '
        'LabelP1
        '
        resources.ApplyResources(Me.LabelP1, "LabelP1")
        Me.LabelP1.Name = "LabelP1"
        '
        'LabelQ
        '
        resources.ApplyResources(Me.LabelQ, "LabelQ")
        Me.LabelQ.Name = "LabelQ"
        '
        'TextBoxCv
        '
        resources.ApplyResources(Me.TextBoxCv, "TextBoxCv")
        Me.TextBoxCv.Name = "TextBoxCv"
        Me.TextBoxCv.ReadOnly = True
        '
        'TextBoxSG
        '
        resources.ApplyResources(Me.TextBoxSG, "TextBoxSG")
        Me.TextBoxSG.Name = "TextBoxSG"
        '
        'TextBoxP1
        '
        resources.ApplyResources(Me.TextBoxP1, "TextBoxP1")
        Me.TextBoxP1.Name = "TextBoxP1"
        '
        'ComboBoxP1
        '
        Me.ComboBoxP1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxP1.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxP1, "ComboBoxP1")
        Me.ComboBoxP1.Name = "ComboBoxP1"
        '
        'TextBoxQ
        '
        resources.ApplyResources(Me.TextBoxQ, "TextBoxQ")
        Me.TextBoxQ.Name = "TextBoxQ"
        '
        'ComboBoxQ
        '
        Me.ComboBoxQ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxQ.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxQ, "ComboBoxQ")
        Me.ComboBoxQ.Name = "ComboBoxQ"
        '
        'ComboBoxT
        '
        Me.ComboBoxT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxT.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxT, "ComboBoxT")
        Me.ComboBoxT.Name = "ComboBoxT"
        '
        'TextBox1
        '
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        '
        'ComboBoxDP
        '
        Me.ComboBoxDP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDP.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxDP, "ComboBoxDP")
        Me.ComboBoxDP.Name = "ComboBoxDP"
        '
        'TextBoxDP
        '
        resources.ApplyResources(Me.TextBoxDP, "TextBoxDP")
        Me.TextBoxDP.Name = "TextBoxDP"
        '
        'TextBoxT
        '
        resources.ApplyResources(Me.TextBoxT, "TextBoxT")
        Me.TextBoxT.Name = "TextBoxT"
        '
        'LabelDP
        '
        resources.ApplyResources(Me.LabelDP, "LabelDP")
        Me.LabelDP.Name = "LabelDP"
        '
        'LabelT
        '
        resources.ApplyResources(Me.LabelT, "LabelT")
        Me.LabelT.Name = "LabelT"
        '
        'TextBoxCpCv
        '
        resources.ApplyResources(Me.TextBoxCpCv, "TextBoxCpCv")
        Me.TextBoxCpCv.Name = "TextBoxCpCv"
        '
        'LabelCpCv
        '
        resources.ApplyResources(Me.LabelCpCv, "LabelCpCv")
        Me.LabelCpCv.Name = "LabelCpCv"
        '
        'TextBoxXc
        '
        resources.ApplyResources(Me.TextBoxXc, "TextBoxXc")
        Me.TextBoxXc.Name = "TextBoxXc"
        '
        'LabelXc
        '
        resources.ApplyResources(Me.LabelXc, "LabelXc")
        Me.LabelXc.Name = "LabelXc"
        '
        'TextBoxZ
        '
        resources.ApplyResources(Me.TextBoxZ, "TextBoxZ")
        Me.TextBoxZ.Name = "TextBoxZ"
        '
        'LabelZ
        '
        resources.ApplyResources(Me.LabelZ, "LabelZ")
        Me.LabelZ.Name = "LabelZ"
        '
        'GasValve
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ButtonCalc)
        Me.Controls.Add(Me.LabelCv)
        Me.Controls.Add(Me.LabelT)
        Me.Controls.Add(Me.LabelXc)
        Me.Controls.Add(Me.LabelZ)
        Me.Controls.Add(Me.LabelCpCv)
        Me.Controls.Add(Me.LabelSG)
        Me.Controls.Add(Me.LabelDP)
        Me.Controls.Add(Me.LabelP1)
        Me.Controls.Add(Me.LabelQ)
        Me.Controls.Add(Me.TextBoxCv)
        Me.Controls.Add(Me.TextBoxT)
        Me.Controls.Add(Me.TextBoxXc)
        Me.Controls.Add(Me.TextBoxZ)
        Me.Controls.Add(Me.TextBoxCpCv)
        Me.Controls.Add(Me.TextBoxSG)
        Me.Controls.Add(Me.TextBoxDP)
        Me.Controls.Add(Me.ComboBoxDP)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ComboBoxT)
        Me.Controls.Add(Me.TextBoxP1)
        Me.Controls.Add(Me.ComboBoxP1)
        Me.Controls.Add(Me.TextBoxQ)
        Me.Controls.Add(Me.ComboBoxQ)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GasValve"
        Me.ShowIcon = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonCalc As Button
    Friend WithEvents LabelCv As Label
    Friend WithEvents LabelSG As Label
    Friend WithEvents LabelP1 As Label
    Friend WithEvents LabelQ As Label
    Friend WithEvents TextBoxCv As TextBox
    Friend WithEvents TextBoxSG As TextBox
    Friend WithEvents TextBoxP1 As TextBox
    Friend WithEvents ComboBoxP1 As ComboBox
    Friend WithEvents TextBoxQ As TextBox
    Friend WithEvents ComboBoxQ As ComboBox
    Friend WithEvents ComboBoxT As ComboBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents ComboBoxDP As ComboBox
    Friend WithEvents TextBoxDP As TextBox
    Friend WithEvents TextBoxT As TextBox
    Friend WithEvents LabelDP As Label
    Friend WithEvents LabelT As Label
    Friend WithEvents TextBoxCpCv As TextBox
    Friend WithEvents LabelCpCv As Label
    Friend WithEvents TextBoxXc As TextBox
    Friend WithEvents LabelXc As Label
    Friend WithEvents TextBoxZ As TextBox
    Friend WithEvents LabelZ As Label
End Class
