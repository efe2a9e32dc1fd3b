<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _Templates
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_Templates))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxSR = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxCP = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxGD = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxLD = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxGP = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxLP = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxSP = New System.Windows.Forms.TextBox()
        Me.ButtonSR = New System.Windows.Forms.Button()
        Me.ButtonCP = New System.Windows.Forms.Button()
        Me.ButtonGD = New System.Windows.Forms.Button()
        Me.ButtonLD = New System.Windows.Forms.Button()
        Me.ButtonGP = New System.Windows.Forms.Button()
        Me.ButtonLP = New System.Windows.Forms.Button()
        Me.ButtonSP = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxPN = New System.Windows.Forms.TextBox()
        Me.ButtonPN = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'TextBoxSR
        '
        resources.ApplyResources(Me.TextBoxSR, "TextBoxSR")
        Me.TextBoxSR.Name = "TextBoxSR"
        Me.TextBoxSR.ReadOnly = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'TextBoxCP
        '
        resources.ApplyResources(Me.TextBoxCP, "TextBoxCP")
        Me.TextBoxCP.Name = "TextBoxCP"
        Me.TextBoxCP.ReadOnly = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'TextBoxGD
        '
        resources.ApplyResources(Me.TextBoxGD, "TextBoxGD")
        Me.TextBoxGD.Name = "TextBoxGD"
        Me.TextBoxGD.ReadOnly = True
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'TextBoxLD
        '
        resources.ApplyResources(Me.TextBoxLD, "TextBoxLD")
        Me.TextBoxLD.Name = "TextBoxLD"
        Me.TextBoxLD.ReadOnly = True
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'TextBoxGP
        '
        resources.ApplyResources(Me.TextBoxGP, "TextBoxGP")
        Me.TextBoxGP.Name = "TextBoxGP"
        Me.TextBoxGP.ReadOnly = True
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'TextBoxLP
        '
        resources.ApplyResources(Me.TextBoxLP, "TextBoxLP")
        Me.TextBoxLP.Name = "TextBoxLP"
        Me.TextBoxLP.ReadOnly = True
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'TextBoxSP
        '
        resources.ApplyResources(Me.TextBoxSP, "TextBoxSP")
        Me.TextBoxSP.Name = "TextBoxSP"
        Me.TextBoxSP.ReadOnly = True
        '
        'ButtonSR
        '
        resources.ApplyResources(Me.ButtonSR, "ButtonSR")
        Me.ButtonSR.Name = "ButtonSR"
        Me.ButtonSR.UseVisualStyleBackColor = True
        '
        'ButtonCP
        '
        resources.ApplyResources(Me.ButtonCP, "ButtonCP")
        Me.ButtonCP.Name = "ButtonCP"
        Me.ButtonCP.UseVisualStyleBackColor = True
        '
        'ButtonGD
        '
        resources.ApplyResources(Me.ButtonGD, "ButtonGD")
        Me.ButtonGD.Name = "ButtonGD"
        Me.ButtonGD.UseVisualStyleBackColor = True
        '
        'ButtonLD
        '
        resources.ApplyResources(Me.ButtonLD, "ButtonLD")
        Me.ButtonLD.Name = "ButtonLD"
        Me.ButtonLD.UseVisualStyleBackColor = True
        '
        'ButtonGP
        '
        resources.ApplyResources(Me.ButtonGP, "ButtonGP")
        Me.ButtonGP.Name = "ButtonGP"
        Me.ButtonGP.UseVisualStyleBackColor = True
        '
        'ButtonLP
        '
        resources.ApplyResources(Me.ButtonLP, "ButtonLP")
        Me.ButtonLP.Name = "ButtonLP"
        Me.ButtonLP.UseVisualStyleBackColor = True
        '
        'ButtonSP
        '
        resources.ApplyResources(Me.ButtonSP, "ButtonSP")
        Me.ButtonSP.Name = "ButtonSP"
        Me.ButtonSP.UseVisualStyleBackColor = True
        '
        'Button8
        '
        resources.ApplyResources(Me.Button8, "Button8")
        Me.Button8.Name = "Button8"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'TextBoxPN
        '
        resources.ApplyResources(Me.TextBoxPN, "TextBoxPN")
        Me.TextBoxPN.Name = "TextBoxPN"
        Me.TextBoxPN.ReadOnly = True
        '
        'ButtonPN
        '
        resources.ApplyResources(Me.ButtonPN, "ButtonPN")
        Me.ButtonPN.Name = "ButtonPN"
        Me.ButtonPN.UseVisualStyleBackColor = True
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.ShowNewFolderButton = False
        '
        '_Templates
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.ButtonSP)
        Me.Controls.Add(Me.ButtonLP)
        Me.Controls.Add(Me.ButtonGP)
        Me.Controls.Add(Me.ButtonPN)
        Me.Controls.Add(Me.ButtonLD)
        Me.Controls.Add(Me.ButtonGD)
        Me.Controls.Add(Me.ButtonCP)
        Me.Controls.Add(Me.ButtonSR)
        Me.Controls.Add(Me.TextBoxSP)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBoxLP)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBoxGP)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBoxPN)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBoxLD)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBoxGD)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxCP)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxSR)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "_Templates"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSR As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCP As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxGD As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxLD As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxGP As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxLP As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSP As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSR As System.Windows.Forms.Button
    Friend WithEvents ButtonCP As System.Windows.Forms.Button
    Friend WithEvents ButtonGD As System.Windows.Forms.Button
    Friend WithEvents ButtonLD As System.Windows.Forms.Button
    Friend WithEvents ButtonGP As System.Windows.Forms.Button
    Friend WithEvents ButtonLP As System.Windows.Forms.Button
    Friend WithEvents ButtonSP As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPN As System.Windows.Forms.TextBox
    Friend WithEvents ButtonPN As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
End Class
