<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VesselSize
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VesselSize))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LabelP = New System.Windows.Forms.Label()
        Me.TextBoxP = New System.Windows.Forms.TextBox()
        Me.ComboBoxP = New System.Windows.Forms.ComboBox()
        Me.LabelT = New System.Windows.Forms.Label()
        Me.TextBoxT = New System.Windows.Forms.TextBox()
        Me.ComboBoxT = New System.Windows.Forms.ComboBox()
        Me.LabelD = New System.Windows.Forms.Label()
        Me.TextBoxD = New System.Windows.Forms.TextBox()
        Me.ComboBoxD = New System.Windows.Forms.ComboBox()
        Me.LabelH = New System.Windows.Forms.Label()
        Me.TextBoxH = New System.Windows.Forms.TextBox()
        Me.ComboBoxH = New System.Windows.Forms.ComboBox()
        Me.LabelE = New System.Windows.Forms.Label()
        Me.TextBoxE = New System.Windows.Forms.TextBox()
        Me.LabelMat = New System.Windows.Forms.Label()
        Me.TextBoxMat = New System.Windows.Forms.TextBox()
        Me.ButtonMat = New System.Windows.Forms.Button()
        Me.LabelType = New System.Windows.Forms.Label()
        Me.TextBoxType = New System.Windows.Forms.TextBox()
        Me.LabelS = New System.Windows.Forms.Label()
        Me.TextBoxS = New System.Windows.Forms.TextBox()
        Me.ComboBoxS = New System.Windows.Forms.ComboBox()
        Me.LabelHead = New System.Windows.Forms.Label()
        Me.ComboBoxHead = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ButtonCalc = New System.Windows.Forms.Button()
        Me.LabelTshell = New System.Windows.Forms.Label()
        Me.TextBoxTshell = New System.Windows.Forms.TextBox()
        Me.ComboBoxTshell = New System.Windows.Forms.ComboBox()
        Me.LabelThead = New System.Windows.Forms.Label()
        Me.TextBoxThead = New System.Windows.Forms.TextBox()
        Me.ComboBoxThead = New System.Windows.Forms.ComboBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LabelP)
        Me.GroupBox1.Controls.Add(Me.TextBoxP)
        Me.GroupBox1.Controls.Add(Me.ComboBoxP)
        Me.GroupBox1.Controls.Add(Me.LabelT)
        Me.GroupBox1.Controls.Add(Me.TextBoxT)
        Me.GroupBox1.Controls.Add(Me.ComboBoxT)
        Me.GroupBox1.Controls.Add(Me.LabelD)
        Me.GroupBox1.Controls.Add(Me.TextBoxD)
        Me.GroupBox1.Controls.Add(Me.ComboBoxD)
        Me.GroupBox1.Controls.Add(Me.LabelH)
        Me.GroupBox1.Controls.Add(Me.TextBoxH)
        Me.GroupBox1.Controls.Add(Me.ComboBoxH)
        Me.GroupBox1.Controls.Add(Me.LabelE)
        Me.GroupBox1.Controls.Add(Me.TextBoxE)
        Me.GroupBox1.Controls.Add(Me.LabelMat)
        Me.GroupBox1.Controls.Add(Me.TextBoxMat)
        Me.GroupBox1.Controls.Add(Me.ButtonMat)
        Me.GroupBox1.Controls.Add(Me.LabelType)
        Me.GroupBox1.Controls.Add(Me.TextBoxType)
        Me.GroupBox1.Controls.Add(Me.LabelS)
        Me.GroupBox1.Controls.Add(Me.TextBoxS)
        Me.GroupBox1.Controls.Add(Me.ComboBoxS)
        Me.GroupBox1.Controls.Add(Me.LabelHead)
        Me.GroupBox1.Controls.Add(Me.ComboBoxHead)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'LabelP
        '
        resources.ApplyResources(Me.LabelP, "LabelP")
        Me.LabelP.Name = "LabelP"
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
        'LabelT
        '
        resources.ApplyResources(Me.LabelT, "LabelT")
        Me.LabelT.Name = "LabelT"
        '
        'TextBoxT
        '
        resources.ApplyResources(Me.TextBoxT, "TextBoxT")
        Me.TextBoxT.Name = "TextBoxT"
        '
        'ComboBoxT
        '
        Me.ComboBoxT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxT.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxT, "ComboBoxT")
        Me.ComboBoxT.Name = "ComboBoxT"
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
        'LabelH
        '
        resources.ApplyResources(Me.LabelH, "LabelH")
        Me.LabelH.Name = "LabelH"
        '
        'TextBoxH
        '
        resources.ApplyResources(Me.TextBoxH, "TextBoxH")
        Me.TextBoxH.Name = "TextBoxH"
        '
        'ComboBoxH
        '
        Me.ComboBoxH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxH.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxH, "ComboBoxH")
        Me.ComboBoxH.Name = "ComboBoxH"
        '
        'LabelE
        '
        resources.ApplyResources(Me.LabelE, "LabelE")
        Me.LabelE.Name = "LabelE"
        '
        'TextBoxE
        '
        resources.ApplyResources(Me.TextBoxE, "TextBoxE")
        Me.TextBoxE.Name = "TextBoxE"
        '
        'LabelMat
        '
        resources.ApplyResources(Me.LabelMat, "LabelMat")
        Me.LabelMat.Name = "LabelMat"
        '
        'TextBoxMat
        '
        resources.ApplyResources(Me.TextBoxMat, "TextBoxMat")
        Me.TextBoxMat.Name = "TextBoxMat"
        Me.TextBoxMat.ReadOnly = True
        '
        'ButtonMat
        '
        resources.ApplyResources(Me.ButtonMat, "ButtonMat")
        Me.ButtonMat.Name = "ButtonMat"
        Me.ButtonMat.UseVisualStyleBackColor = True
        '
        'LabelType
        '
        resources.ApplyResources(Me.LabelType, "LabelType")
        Me.LabelType.Name = "LabelType"
        '
        'TextBoxType
        '
        resources.ApplyResources(Me.TextBoxType, "TextBoxType")
        Me.TextBoxType.Name = "TextBoxType"
        Me.TextBoxType.ReadOnly = True
        '
        'LabelS
        '
        resources.ApplyResources(Me.LabelS, "LabelS")
        Me.LabelS.Name = "LabelS"
        '
        'TextBoxS
        '
        resources.ApplyResources(Me.TextBoxS, "TextBoxS")
        Me.TextBoxS.Name = "TextBoxS"
        Me.TextBoxS.ReadOnly = True
        '
        'ComboBoxS
        '
        Me.ComboBoxS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxS.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxS, "ComboBoxS")
        Me.ComboBoxS.Name = "ComboBoxS"
        '
        'LabelHead
        '
        resources.ApplyResources(Me.LabelHead, "LabelHead")
        Me.LabelHead.Name = "LabelHead"
        '
        'ComboBoxHead
        '
        Me.ComboBoxHead.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxHead.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxHead, "ComboBoxHead")
        Me.ComboBoxHead.Name = "ComboBoxHead"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ButtonCalc)
        Me.GroupBox2.Controls.Add(Me.LabelTshell)
        Me.GroupBox2.Controls.Add(Me.TextBoxTshell)
        Me.GroupBox2.Controls.Add(Me.ComboBoxTshell)
        Me.GroupBox2.Controls.Add(Me.LabelThead)
        Me.GroupBox2.Controls.Add(Me.TextBoxThead)
        Me.GroupBox2.Controls.Add(Me.ComboBoxThead)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'ButtonCalc
        '
        resources.ApplyResources(Me.ButtonCalc, "ButtonCalc")
        Me.ButtonCalc.Name = "ButtonCalc"
        Me.ButtonCalc.UseVisualStyleBackColor = True
        '
        'LabelTshell
        '
        resources.ApplyResources(Me.LabelTshell, "LabelTshell")
        Me.LabelTshell.Name = "LabelTshell"
        '
        'TextBoxTshell
        '
        resources.ApplyResources(Me.TextBoxTshell, "TextBoxTshell")
        Me.TextBoxTshell.Name = "TextBoxTshell"
        Me.TextBoxTshell.ReadOnly = True
        '
        'ComboBoxTshell
        '
        Me.ComboBoxTshell.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTshell.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxTshell, "ComboBoxTshell")
        Me.ComboBoxTshell.Name = "ComboBoxTshell"
        '
        'LabelThead
        '
        resources.ApplyResources(Me.LabelThead, "LabelThead")
        Me.LabelThead.Name = "LabelThead"
        '
        'TextBoxThead
        '
        resources.ApplyResources(Me.TextBoxThead, "TextBoxThead")
        Me.TextBoxThead.Name = "TextBoxThead"
        Me.TextBoxThead.ReadOnly = True
        '
        'ComboBoxThead
        '
        Me.ComboBoxThead.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxThead.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxThead, "ComboBoxThead")
        Me.ComboBoxThead.Name = "ComboBoxThead"
        '
        'VesselSize
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "VesselSize"
        Me.ShowIcon = False
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelP As System.Windows.Forms.Label
    Friend WithEvents TextBoxP As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxP As System.Windows.Forms.ComboBox
    Friend WithEvents LabelT As System.Windows.Forms.Label
    Friend WithEvents TextBoxT As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxT As System.Windows.Forms.ComboBox
    Friend WithEvents LabelD As System.Windows.Forms.Label
    Friend WithEvents TextBoxD As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxD As System.Windows.Forms.ComboBox
    Friend WithEvents LabelH As System.Windows.Forms.Label
    Friend WithEvents TextBoxH As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxH As System.Windows.Forms.ComboBox
    Friend WithEvents LabelE As System.Windows.Forms.Label
    Friend WithEvents TextBoxE As System.Windows.Forms.TextBox
    Friend WithEvents LabelMat As System.Windows.Forms.Label
    Friend WithEvents TextBoxMat As System.Windows.Forms.TextBox
    Friend WithEvents ButtonMat As System.Windows.Forms.Button
    Friend WithEvents LabelType As System.Windows.Forms.Label
    Friend WithEvents TextBoxType As System.Windows.Forms.TextBox
    Friend WithEvents LabelS As System.Windows.Forms.Label
    Friend WithEvents TextBoxS As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxS As System.Windows.Forms.ComboBox
    Friend WithEvents LabelHead As System.Windows.Forms.Label
    Friend WithEvents ComboBoxHead As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonCalc As System.Windows.Forms.Button
    Friend WithEvents LabelTshell As System.Windows.Forms.Label
    Friend WithEvents TextBoxTshell As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxTshell As System.Windows.Forms.ComboBox
    Friend WithEvents LabelThead As System.Windows.Forms.Label
    Friend WithEvents TextBoxThead As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxThead As System.Windows.Forms.ComboBox
End Class
