<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PumpPower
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PumpPower))
        Me.TextBoxQ = New System.Windows.Forms.TextBox()
        Me.ComboBoxQ = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxDP = New System.Windows.Forms.TextBox()
        Me.ComboBoxDP = New System.Windows.Forms.ComboBox()
        Me.LabelDP = New System.Windows.Forms.Label()
        Me.TextBoxEff = New System.Windows.Forms.TextBox()
        Me.TextBoxP = New System.Windows.Forms.TextBox()
        Me.ComboBoxP = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxP1 = New System.Windows.Forms.TextBox()
        Me.ComboBoxP1 = New System.Windows.Forms.ComboBox()
        Me.LabelP1 = New System.Windows.Forms.Label()
        Me.TextBoxP2 = New System.Windows.Forms.TextBox()
        Me.ComboBoxP2 = New System.Windows.Forms.ComboBox()
        Me.LabelP2 = New System.Windows.Forms.Label()
        Me.RadioButtonP1P2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonDP = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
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
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'TextBoxDP
        '
        resources.ApplyResources(Me.TextBoxDP, "TextBoxDP")
        Me.TextBoxDP.Name = "TextBoxDP"
        '
        'ComboBoxDP
        '
        Me.ComboBoxDP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDP.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxDP, "ComboBoxDP")
        Me.ComboBoxDP.Name = "ComboBoxDP"
        '
        'LabelDP
        '
        resources.ApplyResources(Me.LabelDP, "LabelDP")
        Me.LabelDP.Name = "LabelDP"
        '
        'TextBoxEff
        '
        resources.ApplyResources(Me.TextBoxEff, "TextBoxEff")
        Me.TextBoxEff.Name = "TextBoxEff"
        '
        'TextBoxP
        '
        resources.ApplyResources(Me.TextBoxP, "TextBoxP")
        Me.TextBoxP.Name = "TextBoxP"
        Me.TextBoxP.ReadOnly = True
        '
        'ComboBoxP
        '
        Me.ComboBoxP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxP.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxP, "ComboBoxP")
        Me.ComboBoxP.Name = "ComboBoxP"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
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
        'LabelP1
        '
        resources.ApplyResources(Me.LabelP1, "LabelP1")
        Me.LabelP1.Name = "LabelP1"
        '
        'TextBoxP2
        '
        resources.ApplyResources(Me.TextBoxP2, "TextBoxP2")
        Me.TextBoxP2.Name = "TextBoxP2"
        '
        'ComboBoxP2
        '
        Me.ComboBoxP2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxP2.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxP2, "ComboBoxP2")
        Me.ComboBoxP2.Name = "ComboBoxP2"
        '
        'LabelP2
        '
        resources.ApplyResources(Me.LabelP2, "LabelP2")
        Me.LabelP2.Name = "LabelP2"
        '
        'RadioButtonP1P2
        '
        resources.ApplyResources(Me.RadioButtonP1P2, "RadioButtonP1P2")
        Me.RadioButtonP1P2.Name = "RadioButtonP1P2"
        Me.RadioButtonP1P2.UseVisualStyleBackColor = True
        '
        'RadioButtonDP
        '
        resources.ApplyResources(Me.RadioButtonDP, "RadioButtonDP")
        Me.RadioButtonDP.Checked = True
        Me.RadioButtonDP.Name = "RadioButtonDP"
        Me.RadioButtonDP.TabStop = True
        Me.RadioButtonDP.UseVisualStyleBackColor = True
        '
        'PumpPower
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.RadioButtonDP)
        Me.Controls.Add(Me.RadioButtonP1P2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LabelP2)
        Me.Controls.Add(Me.LabelP1)
        Me.Controls.Add(Me.LabelDP)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBoxP)
        Me.Controls.Add(Me.ComboBoxP2)
        Me.Controls.Add(Me.ComboBoxP1)
        Me.Controls.Add(Me.ComboBoxDP)
        Me.Controls.Add(Me.ComboBoxQ)
        Me.Controls.Add(Me.TextBoxP)
        Me.Controls.Add(Me.TextBoxEff)
        Me.Controls.Add(Me.TextBoxP2)
        Me.Controls.Add(Me.TextBoxP1)
        Me.Controls.Add(Me.TextBoxDP)
        Me.Controls.Add(Me.TextBoxQ)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PumpPower"
        Me.ShowIcon = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxQ As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxQ As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDP As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxDP As System.Windows.Forms.ComboBox
    Friend WithEvents LabelDP As System.Windows.Forms.Label
    Friend WithEvents TextBoxEff As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxP As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxP As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxP1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxP1 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelP1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxP2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxP2 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelP2 As System.Windows.Forms.Label
    Friend WithEvents RadioButtonP1P2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonDP As System.Windows.Forms.RadioButton
End Class
