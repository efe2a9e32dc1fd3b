<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LiqValve
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LiqValve))
        Me.LabelSG = New System.Windows.Forms.Label()
        Me.LabelDP = New System.Windows.Forms.Label()
        Me.LabelQ = New System.Windows.Forms.Label()
        Me.TextBoxSG = New System.Windows.Forms.TextBox()
        Me.TextBoxDP = New System.Windows.Forms.TextBox()
        Me.ComboBoxDP = New System.Windows.Forms.ComboBox()
        Me.TextBoxQ = New System.Windows.Forms.TextBox()
        Me.ComboBoxQ = New System.Windows.Forms.ComboBox()
        Me.TextBoxCv = New System.Windows.Forms.TextBox()
        Me.LabelCv = New System.Windows.Forms.Label()
        Me.ButtonCalc = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelSG
        '
        resources.ApplyResources(Me.LabelSG, "LabelSG")
        Me.LabelSG.Name = "LabelSG"
        '
        'LabelDP
        '
        resources.ApplyResources(Me.LabelDP, "LabelDP")
        Me.LabelDP.Name = "LabelDP"
        '
        'LabelQ
        '
        resources.ApplyResources(Me.LabelQ, "LabelQ")
        Me.LabelQ.Name = "LabelQ"
        '
        'TextBoxSG
        '
        resources.ApplyResources(Me.TextBoxSG, "TextBoxSG")
        Me.TextBoxSG.Name = "TextBoxSG"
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
        'TextBoxCv
        '
        resources.ApplyResources(Me.TextBoxCv, "TextBoxCv")
        Me.TextBoxCv.Name = "TextBoxCv"
        Me.TextBoxCv.ReadOnly = True
        '
        'LabelCv
        '
        resources.ApplyResources(Me.LabelCv, "LabelCv")
        Me.LabelCv.Name = "LabelCv"
        '
        'ButtonCalc
        '
        resources.ApplyResources(Me.ButtonCalc, "ButtonCalc")
        Me.ButtonCalc.Name = "ButtonCalc"
        Me.ButtonCalc.UseVisualStyleBackColor = True
        '
        'LiqValve
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ButtonCalc)
        Me.Controls.Add(Me.LabelCv)
        Me.Controls.Add(Me.LabelSG)
        Me.Controls.Add(Me.LabelDP)
        Me.Controls.Add(Me.LabelQ)
        Me.Controls.Add(Me.TextBoxCv)
        Me.Controls.Add(Me.TextBoxSG)
        Me.Controls.Add(Me.TextBoxDP)
        Me.Controls.Add(Me.ComboBoxDP)
        Me.Controls.Add(Me.TextBoxQ)
        Me.Controls.Add(Me.ComboBoxQ)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LiqValve"
        Me.ShowIcon = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelSG As System.Windows.Forms.Label
    Friend WithEvents LabelDP As System.Windows.Forms.Label
    Friend WithEvents LabelQ As System.Windows.Forms.Label
    Friend WithEvents TextBoxSG As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDP As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxDP As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxQ As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxQ As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxCv As System.Windows.Forms.TextBox
    Friend WithEvents LabelCv As System.Windows.Forms.Label
    Friend WithEvents ButtonCalc As System.Windows.Forms.Button
End Class
