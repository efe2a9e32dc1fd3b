<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _Units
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_Units))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBoxH = New System.Windows.Forms.ComboBox()
        Me.ComboBoxD = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBoxRho = New System.Windows.Forms.ComboBox()
        Me.ComboBoxP = New System.Windows.Forms.ComboBox()
        Me.ComboBoxT = New System.Windows.Forms.ComboBox()
        Me.ComboBoxQgas = New System.Windows.Forms.ComboBox()
        Me.ComboBoxQliq = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ButtonMetric = New System.Windows.Forms.Button()
        Me.ButtonImperial = New System.Windows.Forms.Button()
        Me.ButtonMetricOG = New System.Windows.Forms.Button()
        Me.LabelM = New System.Windows.Forms.Label()
        Me.ComboBoxW = New System.Windows.Forms.ComboBox()
        Me.ComboBoxDP = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ButtonSI = New System.Windows.Forms.Button()
        Me.LabelA = New System.Windows.Forms.Label()
        Me.ComboBoxA = New System.Windows.Forms.ComboBox()
        Me.LabelEpsilon = New System.Windows.Forms.Label()
        Me.ComboBoxEpsilon = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'ComboBoxH
        '
        Me.ComboBoxH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxH.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxH, "ComboBoxH")
        Me.ComboBoxH.Name = "ComboBoxH"
        '
        'ComboBoxD
        '
        Me.ComboBoxD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxD.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxD, "ComboBoxD")
        Me.ComboBoxD.Name = "ComboBoxD"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'ComboBoxRho
        '
        Me.ComboBoxRho.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRho.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxRho, "ComboBoxRho")
        Me.ComboBoxRho.Name = "ComboBoxRho"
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
        'ComboBoxQgas
        '
        Me.ComboBoxQgas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxQgas.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxQgas, "ComboBoxQgas")
        Me.ComboBoxQgas.Name = "ComboBoxQgas"
        '
        'ComboBoxQliq
        '
        Me.ComboBoxQliq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxQliq.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxQliq, "ComboBoxQliq")
        Me.ComboBoxQliq.Name = "ComboBoxQliq"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'ButtonMetric
        '
        resources.ApplyResources(Me.ButtonMetric, "ButtonMetric")
        Me.ButtonMetric.Name = "ButtonMetric"
        Me.ButtonMetric.UseVisualStyleBackColor = True
        '
        'ButtonImperial
        '
        resources.ApplyResources(Me.ButtonImperial, "ButtonImperial")
        Me.ButtonImperial.Name = "ButtonImperial"
        Me.ButtonImperial.UseVisualStyleBackColor = True
        '
        'ButtonMetricOG
        '
        resources.ApplyResources(Me.ButtonMetricOG, "ButtonMetricOG")
        Me.ButtonMetricOG.Name = "ButtonMetricOG"
        Me.ButtonMetricOG.UseVisualStyleBackColor = True
        '
        'LabelM
        '
        resources.ApplyResources(Me.LabelM, "LabelM")
        Me.LabelM.Name = "LabelM"
        '
        'ComboBoxW
        '
        Me.ComboBoxW.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxW.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxW, "ComboBoxW")
        Me.ComboBoxW.Name = "ComboBoxW"
        '
        'ComboBoxDP
        '
        Me.ComboBoxDP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDP.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxDP, "ComboBoxDP")
        Me.ComboBoxDP.Name = "ComboBoxDP"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'ButtonSI
        '
        resources.ApplyResources(Me.ButtonSI, "ButtonSI")
        Me.ButtonSI.Name = "ButtonSI"
        Me.ButtonSI.UseVisualStyleBackColor = True
        '
        'LabelA
        '
        resources.ApplyResources(Me.LabelA, "LabelA")
        Me.LabelA.Name = "LabelA"
        '
        'ComboBoxA
        '
        Me.ComboBoxA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxA.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxA, "ComboBoxA")
        Me.ComboBoxA.Name = "ComboBoxA"
        '
        'LabelEpsilon
        '
        resources.ApplyResources(Me.LabelEpsilon, "LabelEpsilon")
        Me.LabelEpsilon.Name = "LabelEpsilon"
        '
        'ComboBoxEpsilon
        '
        Me.ComboBoxEpsilon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEpsilon.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxEpsilon, "ComboBoxEpsilon")
        Me.ComboBoxEpsilon.Name = "ComboBoxEpsilon"
        '
        '_Units
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.ComboBoxEpsilon)
        Me.Controls.Add(Me.LabelEpsilon)
        Me.Controls.Add(Me.ComboBoxA)
        Me.Controls.Add(Me.LabelA)
        Me.Controls.Add(Me.ButtonSI)
        Me.Controls.Add(Me.ButtonMetricOG)
        Me.Controls.Add(Me.ButtonImperial)
        Me.Controls.Add(Me.ButtonMetric)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ComboBoxH)
        Me.Controls.Add(Me.ComboBoxD)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBoxRho)
        Me.Controls.Add(Me.ComboBoxDP)
        Me.Controls.Add(Me.ComboBoxP)
        Me.Controls.Add(Me.ComboBoxT)
        Me.Controls.Add(Me.ComboBoxQgas)
        Me.Controls.Add(Me.ComboBoxW)
        Me.Controls.Add(Me.LabelM)
        Me.Controls.Add(Me.ComboBoxQliq)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "_Units"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxH As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxD As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxRho As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxP As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxT As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxQgas As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxQliq As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ButtonMetric As System.Windows.Forms.Button
    Friend WithEvents ButtonImperial As System.Windows.Forms.Button
    Friend WithEvents ButtonMetricOG As System.Windows.Forms.Button
    Friend WithEvents LabelM As System.Windows.Forms.Label
    Friend WithEvents ComboBoxW As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxDP As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ButtonSI As System.Windows.Forms.Button
    Friend WithEvents LabelA As System.Windows.Forms.Label
    Friend WithEvents ComboBoxA As System.Windows.Forms.ComboBox
    Friend WithEvents LabelEpsilon As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEpsilon As System.Windows.Forms.ComboBox
End Class
