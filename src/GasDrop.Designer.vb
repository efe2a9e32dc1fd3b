<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GasDrop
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GasDrop))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxAutoZ = New System.Windows.Forms.CheckBox()
        Me.LabelLacc2 = New System.Windows.Forms.Label()
        Me.TextBoxCpCv = New System.Windows.Forms.TextBox()
        Me.LabelCpCv = New System.Windows.Forms.Label()
        Me.ComboBoxQ = New System.Windows.Forms.ComboBox()
        Me.LabelLacc = New System.Windows.Forms.Label()
        Me.ComboBoxP1 = New System.Windows.Forms.ComboBox()
        Me.LabelEpsilon = New System.Windows.Forms.Label()
        Me.ComboBoxP2 = New System.Windows.Forms.ComboBox()
        Me.LabelL = New System.Windows.Forms.Label()
        Me.ComboBoxT = New System.Windows.Forms.ComboBox()
        Me.LabelD = New System.Windows.Forms.Label()
        Me.LabelZ = New System.Windows.Forms.Label()
        Me.LabelMu = New System.Windows.Forms.Label()
        Me.TextBoxP1 = New System.Windows.Forms.TextBox()
        Me.LabelSG = New System.Windows.Forms.Label()
        Me.LabelT = New System.Windows.Forms.Label()
        Me.TextBoxQ = New System.Windows.Forms.TextBox()
        Me.TextBoxLacc = New System.Windows.Forms.TextBox()
        Me.LabelP2 = New System.Windows.Forms.Label()
        Me.TextBoxEpsilon = New System.Windows.Forms.TextBox()
        Me.TextBoxL = New System.Windows.Forms.TextBox()
        Me.ComboBoxEpsilon = New System.Windows.Forms.ComboBox()
        Me.TextBoxP2 = New System.Windows.Forms.TextBox()
        Me.ComboBoxL = New System.Windows.Forms.ComboBox()
        Me.LabelQ = New System.Windows.Forms.Label()
        Me.TextBoxD = New System.Windows.Forms.TextBox()
        Me.TextBoxT = New System.Windows.Forms.TextBox()
        Me.ComboBoxD = New System.Windows.Forms.ComboBox()
        Me.LabelP1 = New System.Windows.Forms.Label()
        Me.TextBoxMu = New System.Windows.Forms.TextBox()
        Me.TextBoxZ = New System.Windows.Forms.TextBox()
        Me.ComboBoxMu = New System.Windows.Forms.ComboBox()
        Me.TextBoxSG = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LabelEff = New System.Windows.Forms.Label()
        Me.TextBoxEff = New System.Windows.Forms.TextBox()
        Me.LabelEq = New System.Windows.Forms.Label()
        Me.LabelMet = New System.Windows.Forms.Label()
        Me.ComboBoxEq = New System.Windows.Forms.ComboBox()
        Me.ComboBoxMet = New System.Windows.Forms.ComboBox()
        Me.ButtonCalc = New System.Windows.Forms.Button()
        Me.TextBoxRe = New System.Windows.Forms.TextBox()
        Me.TextBoxv2 = New System.Windows.Forms.TextBox()
        Me.TextBoxv1 = New System.Windows.Forms.TextBox()
        Me.LabelRe = New System.Windows.Forms.Label()
        Me.ComboBoxv2 = New System.Windows.Forms.ComboBox()
        Me.Labelv2 = New System.Windows.Forms.Label()
        Me.ComboBoxv1 = New System.Windows.Forms.ComboBox()
        Me.Labelv1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TextBoxDeltaP = New System.Windows.Forms.TextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonLoad = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonTitle = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonXLS = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.LabelDeltaP = New System.Windows.Forms.Label()
        Me.ComboBoxDeltaP = New System.Windows.Forms.ComboBox()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.CheckBoxAutoZ)
        Me.GroupBox1.Controls.Add(Me.LabelLacc2)
        Me.GroupBox1.Controls.Add(Me.TextBoxCpCv)
        Me.GroupBox1.Controls.Add(Me.LabelCpCv)
        Me.GroupBox1.Controls.Add(Me.ComboBoxQ)
        Me.GroupBox1.Controls.Add(Me.LabelLacc)
        Me.GroupBox1.Controls.Add(Me.ComboBoxP1)
        Me.GroupBox1.Controls.Add(Me.LabelEpsilon)
        Me.GroupBox1.Controls.Add(Me.ComboBoxP2)
        Me.GroupBox1.Controls.Add(Me.LabelL)
        Me.GroupBox1.Controls.Add(Me.ComboBoxT)
        Me.GroupBox1.Controls.Add(Me.LabelD)
        Me.GroupBox1.Controls.Add(Me.LabelZ)
        Me.GroupBox1.Controls.Add(Me.LabelMu)
        Me.GroupBox1.Controls.Add(Me.TextBoxP1)
        Me.GroupBox1.Controls.Add(Me.LabelSG)
        Me.GroupBox1.Controls.Add(Me.LabelT)
        Me.GroupBox1.Controls.Add(Me.TextBoxQ)
        Me.GroupBox1.Controls.Add(Me.TextBoxLacc)
        Me.GroupBox1.Controls.Add(Me.LabelP2)
        Me.GroupBox1.Controls.Add(Me.TextBoxEpsilon)
        Me.GroupBox1.Controls.Add(Me.TextBoxL)
        Me.GroupBox1.Controls.Add(Me.ComboBoxEpsilon)
        Me.GroupBox1.Controls.Add(Me.TextBoxP2)
        Me.GroupBox1.Controls.Add(Me.ComboBoxL)
        Me.GroupBox1.Controls.Add(Me.LabelQ)
        Me.GroupBox1.Controls.Add(Me.TextBoxD)
        Me.GroupBox1.Controls.Add(Me.TextBoxT)
        Me.GroupBox1.Controls.Add(Me.ComboBoxD)
        Me.GroupBox1.Controls.Add(Me.LabelP1)
        Me.GroupBox1.Controls.Add(Me.TextBoxMu)
        Me.GroupBox1.Controls.Add(Me.TextBoxZ)
        Me.GroupBox1.Controls.Add(Me.ComboBoxMu)
        Me.GroupBox1.Controls.Add(Me.TextBoxSG)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox1, resources.GetString("GroupBox1.ToolTip"))
        '
        'CheckBoxAutoZ
        '
        resources.ApplyResources(Me.CheckBoxAutoZ, "CheckBoxAutoZ")
        Me.CheckBoxAutoZ.Name = "CheckBoxAutoZ"
        Me.ToolTip1.SetToolTip(Me.CheckBoxAutoZ, resources.GetString("CheckBoxAutoZ.ToolTip"))
        Me.CheckBoxAutoZ.UseVisualStyleBackColor = True
        '
        'LabelLacc2
        '
        resources.ApplyResources(Me.LabelLacc2, "LabelLacc2")
        Me.LabelLacc2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelLacc2.Name = "LabelLacc2"
        Me.ToolTip1.SetToolTip(Me.LabelLacc2, resources.GetString("LabelLacc2.ToolTip"))
        '
        'TextBoxCpCv
        '
        resources.ApplyResources(Me.TextBoxCpCv, "TextBoxCpCv")
        Me.TextBoxCpCv.Name = "TextBoxCpCv"
        Me.ToolTip1.SetToolTip(Me.TextBoxCpCv, resources.GetString("TextBoxCpCv.ToolTip"))
        '
        'LabelCpCv
        '
        resources.ApplyResources(Me.LabelCpCv, "LabelCpCv")
        Me.LabelCpCv.Name = "LabelCpCv"
        Me.ToolTip1.SetToolTip(Me.LabelCpCv, resources.GetString("LabelCpCv.ToolTip"))
        '
        'ComboBoxQ
        '
        resources.ApplyResources(Me.ComboBoxQ, "ComboBoxQ")
        Me.ComboBoxQ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxQ.FormattingEnabled = True
        Me.ComboBoxQ.Name = "ComboBoxQ"
        Me.ToolTip1.SetToolTip(Me.ComboBoxQ, resources.GetString("ComboBoxQ.ToolTip"))
        '
        'LabelLacc
        '
        resources.ApplyResources(Me.LabelLacc, "LabelLacc")
        Me.LabelLacc.Name = "LabelLacc"
        Me.ToolTip1.SetToolTip(Me.LabelLacc, resources.GetString("LabelLacc.ToolTip"))
        '
        'ComboBoxP1
        '
        resources.ApplyResources(Me.ComboBoxP1, "ComboBoxP1")
        Me.ComboBoxP1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxP1.FormattingEnabled = True
        Me.ComboBoxP1.Name = "ComboBoxP1"
        Me.ToolTip1.SetToolTip(Me.ComboBoxP1, resources.GetString("ComboBoxP1.ToolTip"))
        '
        'LabelEpsilon
        '
        resources.ApplyResources(Me.LabelEpsilon, "LabelEpsilon")
        Me.LabelEpsilon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelEpsilon.Name = "LabelEpsilon"
        Me.ToolTip1.SetToolTip(Me.LabelEpsilon, resources.GetString("LabelEpsilon.ToolTip"))
        '
        'ComboBoxP2
        '
        resources.ApplyResources(Me.ComboBoxP2, "ComboBoxP2")
        Me.ComboBoxP2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxP2.FormattingEnabled = True
        Me.ComboBoxP2.Name = "ComboBoxP2"
        Me.ToolTip1.SetToolTip(Me.ComboBoxP2, resources.GetString("ComboBoxP2.ToolTip"))
        '
        'LabelL
        '
        resources.ApplyResources(Me.LabelL, "LabelL")
        Me.LabelL.Name = "LabelL"
        Me.ToolTip1.SetToolTip(Me.LabelL, resources.GetString("LabelL.ToolTip"))
        '
        'ComboBoxT
        '
        resources.ApplyResources(Me.ComboBoxT, "ComboBoxT")
        Me.ComboBoxT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxT.FormattingEnabled = True
        Me.ComboBoxT.Name = "ComboBoxT"
        Me.ToolTip1.SetToolTip(Me.ComboBoxT, resources.GetString("ComboBoxT.ToolTip"))
        '
        'LabelD
        '
        resources.ApplyResources(Me.LabelD, "LabelD")
        Me.LabelD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelD.Name = "LabelD"
        Me.ToolTip1.SetToolTip(Me.LabelD, resources.GetString("LabelD.ToolTip"))
        '
        'LabelZ
        '
        resources.ApplyResources(Me.LabelZ, "LabelZ")
        Me.LabelZ.Cursor = System.Windows.Forms.Cursors.PanNorth
        Me.LabelZ.Name = "LabelZ"
        Me.ToolTip1.SetToolTip(Me.LabelZ, resources.GetString("LabelZ.ToolTip"))
        '
        'LabelMu
        '
        resources.ApplyResources(Me.LabelMu, "LabelMu")
        Me.LabelMu.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.LabelMu.Name = "LabelMu"
        Me.ToolTip1.SetToolTip(Me.LabelMu, resources.GetString("LabelMu.ToolTip"))
        '
        'TextBoxP1
        '
        resources.ApplyResources(Me.TextBoxP1, "TextBoxP1")
        Me.TextBoxP1.Name = "TextBoxP1"
        Me.ToolTip1.SetToolTip(Me.TextBoxP1, resources.GetString("TextBoxP1.ToolTip"))
        '
        'LabelSG
        '
        resources.ApplyResources(Me.LabelSG, "LabelSG")
        Me.LabelSG.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.LabelSG.Name = "LabelSG"
        Me.ToolTip1.SetToolTip(Me.LabelSG, resources.GetString("LabelSG.ToolTip"))
        '
        'LabelT
        '
        resources.ApplyResources(Me.LabelT, "LabelT")
        Me.LabelT.Cursor = System.Windows.Forms.Cursors.PanNorth
        Me.LabelT.Name = "LabelT"
        Me.ToolTip1.SetToolTip(Me.LabelT, resources.GetString("LabelT.ToolTip"))
        '
        'TextBoxQ
        '
        resources.ApplyResources(Me.TextBoxQ, "TextBoxQ")
        Me.TextBoxQ.Name = "TextBoxQ"
        Me.ToolTip1.SetToolTip(Me.TextBoxQ, resources.GetString("TextBoxQ.ToolTip"))
        '
        'TextBoxLacc
        '
        resources.ApplyResources(Me.TextBoxLacc, "TextBoxLacc")
        Me.TextBoxLacc.Name = "TextBoxLacc"
        Me.ToolTip1.SetToolTip(Me.TextBoxLacc, resources.GetString("TextBoxLacc.ToolTip"))
        '
        'LabelP2
        '
        resources.ApplyResources(Me.LabelP2, "LabelP2")
        Me.LabelP2.Cursor = System.Windows.Forms.Cursors.PanNorth
        Me.LabelP2.Name = "LabelP2"
        Me.ToolTip1.SetToolTip(Me.LabelP2, resources.GetString("LabelP2.ToolTip"))
        '
        'TextBoxEpsilon
        '
        resources.ApplyResources(Me.TextBoxEpsilon, "TextBoxEpsilon")
        Me.TextBoxEpsilon.Name = "TextBoxEpsilon"
        Me.ToolTip1.SetToolTip(Me.TextBoxEpsilon, resources.GetString("TextBoxEpsilon.ToolTip"))
        '
        'TextBoxL
        '
        resources.ApplyResources(Me.TextBoxL, "TextBoxL")
        Me.TextBoxL.Name = "TextBoxL"
        Me.ToolTip1.SetToolTip(Me.TextBoxL, resources.GetString("TextBoxL.ToolTip"))
        '
        'ComboBoxEpsilon
        '
        resources.ApplyResources(Me.ComboBoxEpsilon, "ComboBoxEpsilon")
        Me.ComboBoxEpsilon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEpsilon.FormattingEnabled = True
        Me.ComboBoxEpsilon.Name = "ComboBoxEpsilon"
        Me.ToolTip1.SetToolTip(Me.ComboBoxEpsilon, resources.GetString("ComboBoxEpsilon.ToolTip"))
        '
        'TextBoxP2
        '
        resources.ApplyResources(Me.TextBoxP2, "TextBoxP2")
        Me.TextBoxP2.Name = "TextBoxP2"
        Me.ToolTip1.SetToolTip(Me.TextBoxP2, resources.GetString("TextBoxP2.ToolTip"))
        '
        'ComboBoxL
        '
        resources.ApplyResources(Me.ComboBoxL, "ComboBoxL")
        Me.ComboBoxL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxL.FormattingEnabled = True
        Me.ComboBoxL.Name = "ComboBoxL"
        Me.ToolTip1.SetToolTip(Me.ComboBoxL, resources.GetString("ComboBoxL.ToolTip"))
        '
        'LabelQ
        '
        resources.ApplyResources(Me.LabelQ, "LabelQ")
        Me.LabelQ.Name = "LabelQ"
        Me.ToolTip1.SetToolTip(Me.LabelQ, resources.GetString("LabelQ.ToolTip"))
        '
        'TextBoxD
        '
        resources.ApplyResources(Me.TextBoxD, "TextBoxD")
        Me.TextBoxD.Name = "TextBoxD"
        Me.ToolTip1.SetToolTip(Me.TextBoxD, resources.GetString("TextBoxD.ToolTip"))
        '
        'TextBoxT
        '
        resources.ApplyResources(Me.TextBoxT, "TextBoxT")
        Me.TextBoxT.Name = "TextBoxT"
        Me.ToolTip1.SetToolTip(Me.TextBoxT, resources.GetString("TextBoxT.ToolTip"))
        '
        'ComboBoxD
        '
        resources.ApplyResources(Me.ComboBoxD, "ComboBoxD")
        Me.ComboBoxD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxD.FormattingEnabled = True
        Me.ComboBoxD.Name = "ComboBoxD"
        Me.ToolTip1.SetToolTip(Me.ComboBoxD, resources.GetString("ComboBoxD.ToolTip"))
        '
        'LabelP1
        '
        resources.ApplyResources(Me.LabelP1, "LabelP1")
        Me.LabelP1.Cursor = System.Windows.Forms.Cursors.PanSouth
        Me.LabelP1.Name = "LabelP1"
        Me.ToolTip1.SetToolTip(Me.LabelP1, resources.GetString("LabelP1.ToolTip"))
        '
        'TextBoxMu
        '
        resources.ApplyResources(Me.TextBoxMu, "TextBoxMu")
        Me.TextBoxMu.Name = "TextBoxMu"
        Me.ToolTip1.SetToolTip(Me.TextBoxMu, resources.GetString("TextBoxMu.ToolTip"))
        '
        'TextBoxZ
        '
        resources.ApplyResources(Me.TextBoxZ, "TextBoxZ")
        Me.TextBoxZ.Name = "TextBoxZ"
        Me.ToolTip1.SetToolTip(Me.TextBoxZ, resources.GetString("TextBoxZ.ToolTip"))
        '
        'ComboBoxMu
        '
        resources.ApplyResources(Me.ComboBoxMu, "ComboBoxMu")
        Me.ComboBoxMu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMu.FormattingEnabled = True
        Me.ComboBoxMu.Name = "ComboBoxMu"
        Me.ToolTip1.SetToolTip(Me.ComboBoxMu, resources.GetString("ComboBoxMu.ToolTip"))
        '
        'TextBoxSG
        '
        resources.ApplyResources(Me.TextBoxSG, "TextBoxSG")
        Me.TextBoxSG.Name = "TextBoxSG"
        Me.ToolTip1.SetToolTip(Me.TextBoxSG, resources.GetString("TextBoxSG.ToolTip"))
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.LabelEff)
        Me.GroupBox2.Controls.Add(Me.TextBoxEff)
        Me.GroupBox2.Controls.Add(Me.LabelEq)
        Me.GroupBox2.Controls.Add(Me.LabelMet)
        Me.GroupBox2.Controls.Add(Me.ComboBoxEq)
        Me.GroupBox2.Controls.Add(Me.ComboBoxMet)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox2, resources.GetString("GroupBox2.ToolTip"))
        '
        'LabelEff
        '
        resources.ApplyResources(Me.LabelEff, "LabelEff")
        Me.LabelEff.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.LabelEff.Name = "LabelEff"
        Me.ToolTip1.SetToolTip(Me.LabelEff, resources.GetString("LabelEff.ToolTip"))
        '
        'TextBoxEff
        '
        resources.ApplyResources(Me.TextBoxEff, "TextBoxEff")
        Me.TextBoxEff.Name = "TextBoxEff"
        Me.ToolTip1.SetToolTip(Me.TextBoxEff, resources.GetString("TextBoxEff.ToolTip"))
        '
        'LabelEq
        '
        resources.ApplyResources(Me.LabelEq, "LabelEq")
        Me.LabelEq.Name = "LabelEq"
        Me.ToolTip1.SetToolTip(Me.LabelEq, resources.GetString("LabelEq.ToolTip"))
        '
        'LabelMet
        '
        resources.ApplyResources(Me.LabelMet, "LabelMet")
        Me.LabelMet.Name = "LabelMet"
        Me.ToolTip1.SetToolTip(Me.LabelMet, resources.GetString("LabelMet.ToolTip"))
        '
        'ComboBoxEq
        '
        resources.ApplyResources(Me.ComboBoxEq, "ComboBoxEq")
        Me.ComboBoxEq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEq.FormattingEnabled = True
        Me.ComboBoxEq.Name = "ComboBoxEq"
        Me.ToolTip1.SetToolTip(Me.ComboBoxEq, resources.GetString("ComboBoxEq.ToolTip"))
        '
        'ComboBoxMet
        '
        resources.ApplyResources(Me.ComboBoxMet, "ComboBoxMet")
        Me.ComboBoxMet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMet.FormattingEnabled = True
        Me.ComboBoxMet.Name = "ComboBoxMet"
        Me.ToolTip1.SetToolTip(Me.ComboBoxMet, resources.GetString("ComboBoxMet.ToolTip"))
        '
        'ButtonCalc
        '
        resources.ApplyResources(Me.ButtonCalc, "ButtonCalc")
        Me.ButtonCalc.Name = "ButtonCalc"
        Me.ToolTip1.SetToolTip(Me.ButtonCalc, resources.GetString("ButtonCalc.ToolTip"))
        Me.ButtonCalc.UseVisualStyleBackColor = True
        '
        'TextBoxRe
        '
        resources.ApplyResources(Me.TextBoxRe, "TextBoxRe")
        Me.TextBoxRe.Name = "TextBoxRe"
        Me.TextBoxRe.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.TextBoxRe, resources.GetString("TextBoxRe.ToolTip"))
        '
        'TextBoxv2
        '
        resources.ApplyResources(Me.TextBoxv2, "TextBoxv2")
        Me.TextBoxv2.Name = "TextBoxv2"
        Me.TextBoxv2.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.TextBoxv2, resources.GetString("TextBoxv2.ToolTip"))
        '
        'TextBoxv1
        '
        resources.ApplyResources(Me.TextBoxv1, "TextBoxv1")
        Me.TextBoxv1.Name = "TextBoxv1"
        Me.TextBoxv1.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.TextBoxv1, resources.GetString("TextBoxv1.ToolTip"))
        '
        'LabelRe
        '
        resources.ApplyResources(Me.LabelRe, "LabelRe")
        Me.LabelRe.Name = "LabelRe"
        Me.ToolTip1.SetToolTip(Me.LabelRe, resources.GetString("LabelRe.ToolTip"))
        '
        'ComboBoxv2
        '
        resources.ApplyResources(Me.ComboBoxv2, "ComboBoxv2")
        Me.ComboBoxv2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxv2.FormattingEnabled = True
        Me.ComboBoxv2.Name = "ComboBoxv2"
        Me.ToolTip1.SetToolTip(Me.ComboBoxv2, resources.GetString("ComboBoxv2.ToolTip"))
        '
        'Labelv2
        '
        resources.ApplyResources(Me.Labelv2, "Labelv2")
        Me.Labelv2.Name = "Labelv2"
        Me.ToolTip1.SetToolTip(Me.Labelv2, resources.GetString("Labelv2.ToolTip"))
        '
        'ComboBoxv1
        '
        resources.ApplyResources(Me.ComboBoxv1, "ComboBoxv1")
        Me.ComboBoxv1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxv1.FormattingEnabled = True
        Me.ComboBoxv1.Name = "ComboBoxv1"
        Me.ToolTip1.SetToolTip(Me.ComboBoxv1, resources.GetString("ComboBoxv1.ToolTip"))
        '
        'Labelv1
        '
        resources.ApplyResources(Me.Labelv1, "Labelv1")
        Me.Labelv1.Name = "Labelv1"
        Me.ToolTip1.SetToolTip(Me.Labelv1, resources.GetString("Labelv1.ToolTip"))
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 50000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Quick Help:"
        '
        'TextBoxDeltaP
        '
        resources.ApplyResources(Me.TextBoxDeltaP, "TextBoxDeltaP")
        Me.TextBoxDeltaP.Name = "TextBoxDeltaP"
        Me.TextBoxDeltaP.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.TextBoxDeltaP, resources.GetString("TextBoxDeltaP.ToolTip"))
        '
        'ToolStrip1
        '
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonNew, Me.ToolStripButtonLoad, Me.ToolStripButtonSave, Me.ToolStripSeparator1, Me.ToolStripButtonTitle, Me.ToolStripButtonPrint, Me.ToolStripButtonXLS})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolTip1.SetToolTip(Me.ToolStrip1, resources.GetString("ToolStrip1.ToolTip"))
        '
        'ToolStripButtonNew
        '
        resources.ApplyResources(Me.ToolStripButtonNew, "ToolStripButtonNew")
        Me.ToolStripButtonNew.Image = My.Resources.Resources.File_New
        Me.ToolStripButtonNew.Name = "ToolStripButtonNew"
        '
        'ToolStripButtonLoad
        '
        resources.ApplyResources(Me.ToolStripButtonLoad, "ToolStripButtonLoad")
        Me.ToolStripButtonLoad.Image = My.Resources.Resources.File_Load
        Me.ToolStripButtonLoad.Name = "ToolStripButtonLoad"
        '
        'ToolStripButtonSave
        '
        resources.ApplyResources(Me.ToolStripButtonSave, "ToolStripButtonSave")
        Me.ToolStripButtonSave.Image = My.Resources.Resources.File_Save
        Me.ToolStripButtonSave.Name = "ToolStripButtonSave"
        '
        'ToolStripSeparator1
        '
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'ToolStripButtonTitle
        '
        resources.ApplyResources(Me.ToolStripButtonTitle, "ToolStripButtonTitle")
        Me.ToolStripButtonTitle.Image = My.Resources.Resources.File_Label
        Me.ToolStripButtonTitle.Name = "ToolStripButtonTitle"
        '
        'ToolStripButtonPrint
        '
        resources.ApplyResources(Me.ToolStripButtonPrint, "ToolStripButtonPrint")
        Me.ToolStripButtonPrint.Image = My.Resources.Resources.File_Print
        Me.ToolStripButtonPrint.Name = "ToolStripButtonPrint"
        '
        'ToolStripButtonXLS
        '
        resources.ApplyResources(Me.ToolStripButtonXLS, "ToolStripButtonXLS")
        Me.ToolStripButtonXLS.Image = My.Resources.Resources.File_Excel
        Me.ToolStripButtonXLS.Name = "ToolStripButtonXLS"
        '
        'GroupBox3
        '
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Controls.Add(Me.Labelv1)
        Me.GroupBox3.Controls.Add(Me.ComboBoxv1)
        Me.GroupBox3.Controls.Add(Me.ButtonCalc)
        Me.GroupBox3.Controls.Add(Me.LabelDeltaP)
        Me.GroupBox3.Controls.Add(Me.Labelv2)
        Me.GroupBox3.Controls.Add(Me.ComboBoxDeltaP)
        Me.GroupBox3.Controls.Add(Me.ComboBoxv2)
        Me.GroupBox3.Controls.Add(Me.LabelRe)
        Me.GroupBox3.Controls.Add(Me.TextBoxRe)
        Me.GroupBox3.Controls.Add(Me.TextBoxv1)
        Me.GroupBox3.Controls.Add(Me.TextBoxDeltaP)
        Me.GroupBox3.Controls.Add(Me.TextBoxv2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox3, resources.GetString("GroupBox3.ToolTip"))
        '
        'LabelDeltaP
        '
        resources.ApplyResources(Me.LabelDeltaP, "LabelDeltaP")
        Me.LabelDeltaP.Name = "LabelDeltaP"
        Me.ToolTip1.SetToolTip(Me.LabelDeltaP, resources.GetString("LabelDeltaP.ToolTip"))
        '
        'ComboBoxDeltaP
        '
        resources.ApplyResources(Me.ComboBoxDeltaP, "ComboBoxDeltaP")
        Me.ComboBoxDeltaP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDeltaP.FormattingEnabled = True
        Me.ComboBoxDeltaP.Name = "ComboBoxDeltaP"
        Me.ToolTip1.SetToolTip(Me.ComboBoxDeltaP, resources.GetString("ComboBoxDeltaP.ToolTip"))
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "Belvitia - GasDrop"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "dpg"
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "dpg"
        resources.ApplyResources(Me.SaveFileDialog1, "SaveFileDialog1")
        '
        'GasDrop
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GasDrop"
        Me.ShowIcon = False
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents LabelLacc2 As Label
    Friend WithEvents LabelLacc As Label
    Friend WithEvents LabelEpsilon As Label
    Friend WithEvents LabelP2 As Label
    Friend WithEvents LabelQ As Label
    Friend WithEvents LabelP1 As Label
    Friend WithEvents LabelL As Label
    Friend WithEvents LabelD As Label
    Friend WithEvents LabelMu As Label
    Friend WithEvents LabelSG As Label
    Friend WithEvents TextBoxP2 As TextBox
    Friend WithEvents TextBoxQ As TextBox
    Friend WithEvents TextBoxP1 As TextBox
    Friend WithEvents ComboBoxP2 As ComboBox
    Friend WithEvents ComboBoxQ As ComboBox
    Friend WithEvents ComboBoxP1 As ComboBox
    Friend WithEvents TextBoxLacc As TextBox
    Friend WithEvents TextBoxL As TextBox
    Friend WithEvents ComboBoxL As ComboBox
    Friend WithEvents TextBoxD As TextBox
    Friend WithEvents ComboBoxD As ComboBox
    Friend WithEvents TextBoxMu As TextBox
    Friend WithEvents ComboBoxMu As ComboBox
    Friend WithEvents TextBoxSG As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents ButtonCalc As Button
    Friend WithEvents LabelMet As Label
    Friend WithEvents TextBoxv1 As TextBox
    Friend WithEvents ComboBoxMet As ComboBox
    Friend WithEvents ComboBoxv1 As ComboBox
    Friend WithEvents Labelv1 As Label
    Friend WithEvents LabelEq As Label
    Friend WithEvents TextBoxv2 As TextBox
    Friend WithEvents ComboBoxEq As ComboBox
    Friend WithEvents ComboBoxv2 As ComboBox
    Friend WithEvents Labelv2 As Label
    Friend WithEvents LabelEff As Label
    Friend WithEvents TextBoxEff As TextBox
    Friend WithEvents LabelT As Label
    Friend WithEvents TextBoxT As TextBox
    Friend WithEvents ComboBoxT As ComboBox
    Friend WithEvents LabelZ As Label
    Friend WithEvents TextBoxZ As TextBox
    Friend WithEvents TextBoxCpCv As TextBox
    Friend WithEvents LabelCpCv As Label
    Friend WithEvents CheckBoxAutoZ As CheckBox
    Friend WithEvents TextBoxRe As TextBox
    Friend WithEvents LabelRe As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents ToolStripButtonNew As ToolStripButton
    Friend WithEvents ToolStripButtonLoad As ToolStripButton
    Friend WithEvents ToolStripButtonSave As ToolStripButton
    Friend WithEvents ToolStripButtonTitle As ToolStripButton
    Friend WithEvents ToolStripButtonPrint As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents PrintDocument1 As Printing.PrintDocument
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents TextBoxEpsilon As TextBox
    Friend WithEvents ComboBoxEpsilon As ComboBox
    Friend WithEvents ToolStripButtonXLS As ToolStripButton
    Friend WithEvents LabelDeltaP As Label
    Friend WithEvents ComboBoxDeltaP As ComboBox
    Friend WithEvents TextBoxDeltaP As TextBox
End Class
