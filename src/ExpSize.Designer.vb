<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExpSize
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExpSize))
        Me.LabelRhoF = New System.Windows.Forms.Label()
        Me.TextBoxRhoF = New System.Windows.Forms.TextBox()
        Me.ComboBoxRhoF = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBoxRelHD = New System.Windows.Forms.TextBox()
        Me.RadioButtonVert = New System.Windows.Forms.RadioButton()
        Me.RadioButtonHor = New System.Windows.Forms.RadioButton()
        Me.LabelHLL = New System.Windows.Forms.Label()
        Me.LabelLLL = New System.Windows.Forms.Label()
        Me.TextBoxHLL = New System.Windows.Forms.TextBox()
        Me.LabelRelHD = New System.Windows.Forms.Label()
        Me.LabelOrient = New System.Windows.Forms.Label()
        Me.TextBoxLLL = New System.Windows.Forms.TextBox()
        Me.ComboBoxRhoC = New System.Windows.Forms.ComboBox()
        Me.LabelRhoC = New System.Windows.Forms.Label()
        Me.TextBoxRhoC = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ButtonCalc = New System.Windows.Forms.Button()
        Me.GroupBoxVolTotal = New System.Windows.Forms.GroupBox()
        Me.TextBoxVolPip = New System.Windows.Forms.TextBox()
        Me.ComboBoxVolTotal = New System.Windows.Forms.ComboBox()
        Me.TextBoxVolTotal = New System.Windows.Forms.TextBox()
        Me.ComboBoxVolAdic = New System.Windows.Forms.ComboBox()
        Me.TextBoxVolAdic = New System.Windows.Forms.TextBox()
        Me.LabelVolTotal = New System.Windows.Forms.Label()
        Me.ComboBoxVolPip = New System.Windows.Forms.ComboBox()
        Me.LabelVolAdic = New System.Windows.Forms.Label()
        Me.LabelVolPip = New System.Windows.Forms.Label()
        Me.ComboBoxH = New System.Windows.Forms.ComboBox()
        Me.TextBoxH = New System.Windows.Forms.TextBox()
        Me.ComboBoxD = New System.Windows.Forms.ComboBox()
        Me.TextBoxD = New System.Windows.Forms.TextBox()
        Me.LabelD = New System.Windows.Forms.Label()
        Me.LabelH = New System.Windows.Forms.Label()
        Me.GroupBoxRes = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBoxVolTotal.SuspendLayout()
        Me.GroupBoxRes.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelRhoF
        '
        resources.ApplyResources(Me.LabelRhoF, "LabelRhoF")
        Me.LabelRhoF.Name = "LabelRhoF"
        '
        'TextBoxRhoF
        '
        resources.ApplyResources(Me.TextBoxRhoF, "TextBoxRhoF")
        Me.TextBoxRhoF.Name = "TextBoxRhoF"
        '
        'ComboBoxRhoF
        '
        Me.ComboBoxRhoF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRhoF.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxRhoF, "ComboBoxRhoF")
        Me.ComboBoxRhoF.Name = "ComboBoxRhoF"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBoxRelHD)
        Me.GroupBox1.Controls.Add(Me.RadioButtonVert)
        Me.GroupBox1.Controls.Add(Me.RadioButtonHor)
        Me.GroupBox1.Controls.Add(Me.LabelHLL)
        Me.GroupBox1.Controls.Add(Me.LabelLLL)
        Me.GroupBox1.Controls.Add(Me.TextBoxHLL)
        Me.GroupBox1.Controls.Add(Me.LabelRelHD)
        Me.GroupBox1.Controls.Add(Me.LabelOrient)
        Me.GroupBox1.Controls.Add(Me.TextBoxLLL)
        Me.GroupBox1.Controls.Add(Me.ComboBoxRhoC)
        Me.GroupBox1.Controls.Add(Me.LabelRhoC)
        Me.GroupBox1.Controls.Add(Me.ComboBoxRhoF)
        Me.GroupBox1.Controls.Add(Me.TextBoxRhoC)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.LabelRhoF)
        Me.GroupBox1.Controls.Add(Me.TextBoxRhoF)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'TextBoxRelHD
        '
        resources.ApplyResources(Me.TextBoxRelHD, "TextBoxRelHD")
        Me.TextBoxRelHD.Name = "TextBoxRelHD"
        '
        'RadioButtonVert
        '
        resources.ApplyResources(Me.RadioButtonVert, "RadioButtonVert")
        Me.RadioButtonVert.Name = "RadioButtonVert"
        Me.RadioButtonVert.UseVisualStyleBackColor = True
        '
        'RadioButtonHor
        '
        resources.ApplyResources(Me.RadioButtonHor, "RadioButtonHor")
        Me.RadioButtonHor.Checked = True
        Me.RadioButtonHor.Name = "RadioButtonHor"
        Me.RadioButtonHor.TabStop = True
        Me.RadioButtonHor.UseVisualStyleBackColor = True
        '
        'LabelHLL
        '
        resources.ApplyResources(Me.LabelHLL, "LabelHLL")
        Me.LabelHLL.Name = "LabelHLL"
        '
        'LabelLLL
        '
        resources.ApplyResources(Me.LabelLLL, "LabelLLL")
        Me.LabelLLL.Name = "LabelLLL"
        '
        'TextBoxHLL
        '
        resources.ApplyResources(Me.TextBoxHLL, "TextBoxHLL")
        Me.TextBoxHLL.Name = "TextBoxHLL"
        '
        'LabelRelHD
        '
        resources.ApplyResources(Me.LabelRelHD, "LabelRelHD")
        Me.LabelRelHD.Name = "LabelRelHD"
        '
        'LabelOrient
        '
        resources.ApplyResources(Me.LabelOrient, "LabelOrient")
        Me.LabelOrient.Name = "LabelOrient"
        '
        'TextBoxLLL
        '
        resources.ApplyResources(Me.TextBoxLLL, "TextBoxLLL")
        Me.TextBoxLLL.Name = "TextBoxLLL"
        '
        'ComboBoxRhoC
        '
        Me.ComboBoxRhoC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRhoC.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxRhoC, "ComboBoxRhoC")
        Me.ComboBoxRhoC.Name = "ComboBoxRhoC"
        '
        'LabelRhoC
        '
        resources.ApplyResources(Me.LabelRhoC, "LabelRhoC")
        Me.LabelRhoC.Name = "LabelRhoC"
        '
        'TextBoxRhoC
        '
        resources.ApplyResources(Me.TextBoxRhoC, "TextBoxRhoC")
        Me.TextBoxRhoC.Name = "TextBoxRhoC"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'ButtonCalc
        '
        resources.ApplyResources(Me.ButtonCalc, "ButtonCalc")
        Me.ButtonCalc.Name = "ButtonCalc"
        Me.ButtonCalc.UseVisualStyleBackColor = True
        '
        'GroupBoxVolTotal
        '
        Me.GroupBoxVolTotal.Controls.Add(Me.TextBoxVolPip)
        Me.GroupBoxVolTotal.Controls.Add(Me.ComboBoxVolTotal)
        Me.GroupBoxVolTotal.Controls.Add(Me.TextBoxVolTotal)
        Me.GroupBoxVolTotal.Controls.Add(Me.ComboBoxVolAdic)
        Me.GroupBoxVolTotal.Controls.Add(Me.TextBoxVolAdic)
        Me.GroupBoxVolTotal.Controls.Add(Me.LabelVolTotal)
        Me.GroupBoxVolTotal.Controls.Add(Me.ComboBoxVolPip)
        Me.GroupBoxVolTotal.Controls.Add(Me.LabelVolAdic)
        Me.GroupBoxVolTotal.Controls.Add(Me.LabelVolPip)
        resources.ApplyResources(Me.GroupBoxVolTotal, "GroupBoxVolTotal")
        Me.GroupBoxVolTotal.Name = "GroupBoxVolTotal"
        Me.GroupBoxVolTotal.TabStop = False
        '
        'TextBoxVolPip
        '
        resources.ApplyResources(Me.TextBoxVolPip, "TextBoxVolPip")
        Me.TextBoxVolPip.Name = "TextBoxVolPip"
        '
        'ComboBoxVolTotal
        '
        Me.ComboBoxVolTotal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVolTotal.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxVolTotal, "ComboBoxVolTotal")
        Me.ComboBoxVolTotal.Name = "ComboBoxVolTotal"
        '
        'TextBoxVolTotal
        '
        resources.ApplyResources(Me.TextBoxVolTotal, "TextBoxVolTotal")
        Me.TextBoxVolTotal.Name = "TextBoxVolTotal"
        Me.TextBoxVolTotal.ReadOnly = True
        '
        'ComboBoxVolAdic
        '
        Me.ComboBoxVolAdic.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVolAdic.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxVolAdic, "ComboBoxVolAdic")
        Me.ComboBoxVolAdic.Name = "ComboBoxVolAdic"
        '
        'TextBoxVolAdic
        '
        resources.ApplyResources(Me.TextBoxVolAdic, "TextBoxVolAdic")
        Me.TextBoxVolAdic.Name = "TextBoxVolAdic"
        '
        'LabelVolTotal
        '
        resources.ApplyResources(Me.LabelVolTotal, "LabelVolTotal")
        Me.LabelVolTotal.Name = "LabelVolTotal"
        '
        'ComboBoxVolPip
        '
        Me.ComboBoxVolPip.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVolPip.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxVolPip, "ComboBoxVolPip")
        Me.ComboBoxVolPip.Name = "ComboBoxVolPip"
        '
        'LabelVolAdic
        '
        resources.ApplyResources(Me.LabelVolAdic, "LabelVolAdic")
        Me.LabelVolAdic.Name = "LabelVolAdic"
        '
        'LabelVolPip
        '
        resources.ApplyResources(Me.LabelVolPip, "LabelVolPip")
        Me.LabelVolPip.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelVolPip.Name = "LabelVolPip"
        '
        'ComboBoxH
        '
        Me.ComboBoxH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxH.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxH, "ComboBoxH")
        Me.ComboBoxH.Name = "ComboBoxH"
        '
        'TextBoxH
        '
        resources.ApplyResources(Me.TextBoxH, "TextBoxH")
        Me.TextBoxH.Name = "TextBoxH"
        Me.TextBoxH.ReadOnly = True
        '
        'ComboBoxD
        '
        Me.ComboBoxD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxD.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxD, "ComboBoxD")
        Me.ComboBoxD.Name = "ComboBoxD"
        '
        'TextBoxD
        '
        resources.ApplyResources(Me.TextBoxD, "TextBoxD")
        Me.TextBoxD.Name = "TextBoxD"
        Me.TextBoxD.ReadOnly = True
        '
        'LabelD
        '
        resources.ApplyResources(Me.LabelD, "LabelD")
        Me.LabelD.Name = "LabelD"
        '
        'LabelH
        '
        resources.ApplyResources(Me.LabelH, "LabelH")
        Me.LabelH.Name = "LabelH"
        '
        'GroupBoxRes
        '
        Me.GroupBoxRes.Controls.Add(Me.ComboBoxD)
        Me.GroupBoxRes.Controls.Add(Me.ComboBoxH)
        Me.GroupBoxRes.Controls.Add(Me.LabelH)
        Me.GroupBoxRes.Controls.Add(Me.TextBoxH)
        Me.GroupBoxRes.Controls.Add(Me.LabelD)
        Me.GroupBoxRes.Controls.Add(Me.ButtonCalc)
        Me.GroupBoxRes.Controls.Add(Me.TextBoxD)
        resources.ApplyResources(Me.GroupBoxRes, "GroupBoxRes")
        Me.GroupBoxRes.Name = "GroupBoxRes"
        Me.GroupBoxRes.TabStop = False
        '
        'ExpSize
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBoxRes)
        Me.Controls.Add(Me.GroupBoxVolTotal)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExpSize"
        Me.ShowIcon = False
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBoxVolTotal.ResumeLayout(False)
        Me.GroupBoxVolTotal.PerformLayout()
        Me.GroupBoxRes.ResumeLayout(False)
        Me.GroupBoxRes.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelRhoF As System.Windows.Forms.Label
    Friend WithEvents TextBoxRhoF As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxRhoF As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelHLL As System.Windows.Forms.Label
    Friend WithEvents LabelLLL As System.Windows.Forms.Label
    Friend WithEvents TextBoxHLL As System.Windows.Forms.TextBox
    Friend WithEvents LabelOrient As System.Windows.Forms.Label
    Friend WithEvents TextBoxLLL As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxRhoC As System.Windows.Forms.ComboBox
    Friend WithEvents LabelRhoC As System.Windows.Forms.Label
    Friend WithEvents TextBoxRhoC As System.Windows.Forms.TextBox
    Friend WithEvents RadioButtonVert As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonHor As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxVolTotal As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxVolTotal As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxVolTotal As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxVolAdic As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxVolAdic As System.Windows.Forms.TextBox
    Friend WithEvents LabelVolTotal As System.Windows.Forms.Label
    Friend WithEvents ComboBoxVolPip As System.Windows.Forms.ComboBox
    Friend WithEvents LabelVolAdic As System.Windows.Forms.Label
    Friend WithEvents TextBoxVolPip As System.Windows.Forms.TextBox
    Friend WithEvents LabelVolPip As System.Windows.Forms.Label
    Friend WithEvents ButtonCalc As System.Windows.Forms.Button
    Friend WithEvents ComboBoxD As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxD As System.Windows.Forms.TextBox
    Friend WithEvents LabelD As System.Windows.Forms.Label
    Friend WithEvents LabelH As System.Windows.Forms.Label
    Friend WithEvents TextBoxRelHD As System.Windows.Forms.TextBox
    Friend WithEvents LabelRelHD As System.Windows.Forms.Label
    Friend WithEvents ComboBoxH As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxH As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxRes As System.Windows.Forms.GroupBox
End Class
