<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SteamTable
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SteamTable))
        Me.RadioButtonP = New System.Windows.Forms.RadioButton()
        Me.RadioButtonT = New System.Windows.Forms.RadioButton()
        Me.TextBoxT = New System.Windows.Forms.TextBox()
        Me.TextBoxP = New System.Windows.Forms.TextBox()
        Me.ComboBoxP = New System.Windows.Forms.ComboBox()
        Me.ComboBoxT = New System.Windows.Forms.ComboBox()
        Me.ButtonCalc = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'RadioButtonP
        '
        resources.ApplyResources(Me.RadioButtonP, "RadioButtonP")
        Me.RadioButtonP.Checked = True
        Me.RadioButtonP.Name = "RadioButtonP"
        Me.RadioButtonP.TabStop = True
        Me.RadioButtonP.UseVisualStyleBackColor = True
        '
        'RadioButtonT
        '
        resources.ApplyResources(Me.RadioButtonT, "RadioButtonT")
        Me.RadioButtonT.Name = "RadioButtonT"
        Me.RadioButtonT.UseVisualStyleBackColor = True
        '
        'TextBoxT
        '
        resources.ApplyResources(Me.TextBoxT, "TextBoxT")
        Me.TextBoxT.Name = "TextBoxT"
        '
        'TextBoxP
        '
        resources.ApplyResources(Me.TextBoxP, "TextBoxP")
        Me.TextBoxP.Name = "TextBoxP"
        '
        'ComboBoxP
        '
        Me.ComboBoxP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxP.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxP, "ComboBoxP")
        Me.ComboBoxP.Name = "ComboBoxP"
        '
        'ComboBoxT
        '
        Me.ComboBoxT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxT.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxT, "ComboBoxT")
        Me.ComboBoxT.Name = "ComboBoxT"
        '
        'ButtonCalc
        '
        resources.ApplyResources(Me.ButtonCalc, "ButtonCalc")
        Me.ButtonCalc.Name = "ButtonCalc"
        Me.ButtonCalc.UseVisualStyleBackColor = True
        '
        'SteamTable
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ButtonCalc)
        Me.Controls.Add(Me.ComboBoxT)
        Me.Controls.Add(Me.ComboBoxP)
        Me.Controls.Add(Me.TextBoxP)
        Me.Controls.Add(Me.TextBoxT)
        Me.Controls.Add(Me.RadioButtonT)
        Me.Controls.Add(Me.RadioButtonP)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SteamTable"
        Me.ShowIcon = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RadioButtonP As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonT As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxT As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxP As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxP As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxT As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonCalc As System.Windows.Forms.Button
End Class
