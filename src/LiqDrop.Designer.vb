<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LiqDrop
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LiqDrop))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Labelk2 = New System.Windows.Forms.Label()
        Me.Labelk = New System.Windows.Forms.Label()
        Me.TextBoxP2 = New System.Windows.Forms.TextBox()
        Me.LabelEpsilon = New System.Windows.Forms.Label()
        Me.ComboBoxP1 = New System.Windows.Forms.ComboBox()
        Me.LabelH = New System.Windows.Forms.Label()
        Me.LabelP2 = New System.Windows.Forms.Label()
        Me.LabelL = New System.Windows.Forms.Label()
        Me.ComboBoxQ = New System.Windows.Forms.ComboBox()
        Me.LabelD = New System.Windows.Forms.Label()
        Me.LabelQ = New System.Windows.Forms.Label()
        Me.LabelMu = New System.Windows.Forms.Label()
        Me.ComboBoxP2 = New System.Windows.Forms.ComboBox()
        Me.LabelRho = New System.Windows.Forms.Label()
        Me.LabelP1 = New System.Windows.Forms.Label()
        Me.TextBoxEpsilon = New System.Windows.Forms.TextBox()
        Me.TextBoxH = New System.Windows.Forms.TextBox()
        Me.TextBoxP1 = New System.Windows.Forms.TextBox()
        Me.ComboBoxEpsilon = New System.Windows.Forms.ComboBox()
        Me.ComboBoxH = New System.Windows.Forms.ComboBox()
        Me.TextBoxQ = New System.Windows.Forms.TextBox()
        Me.TextBoxk = New System.Windows.Forms.TextBox()
        Me.TextBoxL = New System.Windows.Forms.TextBox()
        Me.ComboBoxL = New System.Windows.Forms.ComboBox()
        Me.TextBoxD = New System.Windows.Forms.TextBox()
        Me.ComboBoxD = New System.Windows.Forms.ComboBox()
        Me.TextBoxMu = New System.Windows.Forms.TextBox()
        Me.ComboBoxMu = New System.Windows.Forms.ComboBox()
        Me.TextBoxRho = New System.Windows.Forms.TextBox()
        Me.ComboBoxRho = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LabelMet = New System.Windows.Forms.Label()
        Me.ComboBoxMet = New System.Windows.Forms.ComboBox()
        Me.ButtonCalc = New System.Windows.Forms.Button()
        Me.TextBoxRe = New System.Windows.Forms.TextBox()
        Me.TextBoxDPf = New System.Windows.Forms.TextBox()
        Me.ComboBoxDPf = New System.Windows.Forms.ComboBox()
        Me.TextBoxf = New System.Windows.Forms.TextBox()
        Me.LabelRe = New System.Windows.Forms.Label()
        Me.LabelDPf = New System.Windows.Forms.Label()
        Me.TextBoxv = New System.Windows.Forms.TextBox()
        Me.Labelf = New System.Windows.Forms.Label()
        Me.ComboBoxv = New System.Windows.Forms.ComboBox()
        Me.Labelv = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonLoad = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonTitle = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonXLS = New System.Windows.Forms.ToolStripButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Labelk2)
        Me.GroupBox1.Controls.Add(Me.Labelk)
        Me.GroupBox1.Controls.Add(Me.TextBoxP2)
        Me.GroupBox1.Controls.Add(Me.LabelEpsilon)
        Me.GroupBox1.Controls.Add(Me.ComboBoxP1)
        Me.GroupBox1.Controls.Add(Me.LabelH)
        Me.GroupBox1.Controls.Add(Me.LabelP2)
        Me.GroupBox1.Controls.Add(Me.LabelL)
        Me.GroupBox1.Controls.Add(Me.ComboBoxQ)
        Me.GroupBox1.Controls.Add(Me.LabelD)
        Me.GroupBox1.Controls.Add(Me.LabelQ)
        Me.GroupBox1.Controls.Add(Me.LabelMu)
        Me.GroupBox1.Controls.Add(Me.ComboBoxP2)
        Me.GroupBox1.Controls.Add(Me.LabelRho)
        Me.GroupBox1.Controls.Add(Me.LabelP1)
        Me.GroupBox1.Controls.Add(Me.TextBoxEpsilon)
        Me.GroupBox1.Controls.Add(Me.TextBoxH)
        Me.GroupBox1.Controls.Add(Me.TextBoxP1)
        Me.GroupBox1.Controls.Add(Me.ComboBoxEpsilon)
        Me.GroupBox1.Controls.Add(Me.ComboBoxH)
        Me.GroupBox1.Controls.Add(Me.TextBoxQ)
        Me.GroupBox1.Controls.Add(Me.TextBoxk)
        Me.GroupBox1.Controls.Add(Me.TextBoxL)
        Me.GroupBox1.Controls.Add(Me.ComboBoxL)
        Me.GroupBox1.Controls.Add(Me.TextBoxD)
        Me.GroupBox1.Controls.Add(Me.ComboBoxD)
        Me.GroupBox1.Controls.Add(Me.TextBoxMu)
        Me.GroupBox1.Controls.Add(Me.ComboBoxMu)
        Me.GroupBox1.Controls.Add(Me.TextBoxRho)
        Me.GroupBox1.Controls.Add(Me.ComboBoxRho)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Labelk2
        '
        resources.ApplyResources(Me.Labelk2, "Labelk2")
        Me.Labelk2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Labelk2.Name = "Labelk2"
        '
        'Labelk
        '
        resources.ApplyResources(Me.Labelk, "Labelk")
        Me.Labelk.Name = "Labelk"
        '
        'TextBoxP2
        '
        resources.ApplyResources(Me.TextBoxP2, "TextBoxP2")
        Me.TextBoxP2.Name = "TextBoxP2"
        Me.ToolTip1.SetToolTip(Me.TextBoxP2, resources.GetString("TextBoxP2.ToolTip"))
        '
        'LabelEpsilon
        '
        resources.ApplyResources(Me.LabelEpsilon, "LabelEpsilon")
        Me.LabelEpsilon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelEpsilon.Name = "LabelEpsilon"
        '
        'ComboBoxP1
        '
        Me.ComboBoxP1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxP1.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxP1, "ComboBoxP1")
        Me.ComboBoxP1.Name = "ComboBoxP1"
        '
        'LabelH
        '
        resources.ApplyResources(Me.LabelH, "LabelH")
        Me.LabelH.Name = "LabelH"
        '
        'LabelP2
        '
        resources.ApplyResources(Me.LabelP2, "LabelP2")
        Me.LabelP2.Cursor = System.Windows.Forms.Cursors.PanNorth
        Me.LabelP2.Name = "LabelP2"
        '
        'LabelL
        '
        resources.ApplyResources(Me.LabelL, "LabelL")
        Me.LabelL.Name = "LabelL"
        '
        'ComboBoxQ
        '
        Me.ComboBoxQ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxQ.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxQ, "ComboBoxQ")
        Me.ComboBoxQ.Name = "ComboBoxQ"
        '
        'LabelD
        '
        resources.ApplyResources(Me.LabelD, "LabelD")
        Me.LabelD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelD.Name = "LabelD"
        '
        'LabelQ
        '
        resources.ApplyResources(Me.LabelQ, "LabelQ")
        Me.LabelQ.Name = "LabelQ"
        '
        'LabelMu
        '
        resources.ApplyResources(Me.LabelMu, "LabelMu")
        Me.LabelMu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelMu.Name = "LabelMu"
        '
        'ComboBoxP2
        '
        Me.ComboBoxP2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxP2.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxP2, "ComboBoxP2")
        Me.ComboBoxP2.Name = "ComboBoxP2"
        '
        'LabelRho
        '
        resources.ApplyResources(Me.LabelRho, "LabelRho")
        Me.LabelRho.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.LabelRho.Name = "LabelRho"
        '
        'LabelP1
        '
        resources.ApplyResources(Me.LabelP1, "LabelP1")
        Me.LabelP1.Cursor = System.Windows.Forms.Cursors.PanSouth
        Me.LabelP1.Name = "LabelP1"
        '
        'TextBoxEpsilon
        '
        resources.ApplyResources(Me.TextBoxEpsilon, "TextBoxEpsilon")
        Me.TextBoxEpsilon.Name = "TextBoxEpsilon"
        Me.ToolTip1.SetToolTip(Me.TextBoxEpsilon, resources.GetString("TextBoxEpsilon.ToolTip"))
        '
        'TextBoxH
        '
        resources.ApplyResources(Me.TextBoxH, "TextBoxH")
        Me.TextBoxH.Name = "TextBoxH"
        Me.ToolTip1.SetToolTip(Me.TextBoxH, resources.GetString("TextBoxH.ToolTip"))
        '
        'TextBoxP1
        '
        resources.ApplyResources(Me.TextBoxP1, "TextBoxP1")
        Me.TextBoxP1.Name = "TextBoxP1"
        Me.ToolTip1.SetToolTip(Me.TextBoxP1, resources.GetString("TextBoxP1.ToolTip"))
        '
        'ComboBoxEpsilon
        '
        Me.ComboBoxEpsilon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEpsilon.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxEpsilon, "ComboBoxEpsilon")
        Me.ComboBoxEpsilon.Name = "ComboBoxEpsilon"
        '
        'ComboBoxH
        '
        Me.ComboBoxH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxH.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxH, "ComboBoxH")
        Me.ComboBoxH.Name = "ComboBoxH"
        '
        'TextBoxQ
        '
        resources.ApplyResources(Me.TextBoxQ, "TextBoxQ")
        Me.TextBoxQ.Name = "TextBoxQ"
        Me.ToolTip1.SetToolTip(Me.TextBoxQ, resources.GetString("TextBoxQ.ToolTip"))
        '
        'TextBoxk
        '
        resources.ApplyResources(Me.TextBoxk, "TextBoxk")
        Me.TextBoxk.Name = "TextBoxk"
        Me.ToolTip1.SetToolTip(Me.TextBoxk, resources.GetString("TextBoxk.ToolTip"))
        '
        'TextBoxL
        '
        resources.ApplyResources(Me.TextBoxL, "TextBoxL")
        Me.TextBoxL.Name = "TextBoxL"
        Me.ToolTip1.SetToolTip(Me.TextBoxL, resources.GetString("TextBoxL.ToolTip"))
        '
        'ComboBoxL
        '
        Me.ComboBoxL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxL.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxL, "ComboBoxL")
        Me.ComboBoxL.Name = "ComboBoxL"
        '
        'TextBoxD
        '
        resources.ApplyResources(Me.TextBoxD, "TextBoxD")
        Me.TextBoxD.Name = "TextBoxD"
        Me.ToolTip1.SetToolTip(Me.TextBoxD, resources.GetString("TextBoxD.ToolTip"))
        '
        'ComboBoxD
        '
        Me.ComboBoxD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxD.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxD, "ComboBoxD")
        Me.ComboBoxD.Name = "ComboBoxD"
        '
        'TextBoxMu
        '
        resources.ApplyResources(Me.TextBoxMu, "TextBoxMu")
        Me.TextBoxMu.Name = "TextBoxMu"
        Me.ToolTip1.SetToolTip(Me.TextBoxMu, resources.GetString("TextBoxMu.ToolTip"))
        '
        'ComboBoxMu
        '
        Me.ComboBoxMu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMu.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxMu, "ComboBoxMu")
        Me.ComboBoxMu.Name = "ComboBoxMu"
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
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LabelMet)
        Me.GroupBox2.Controls.Add(Me.ComboBoxMet)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'LabelMet
        '
        resources.ApplyResources(Me.LabelMet, "LabelMet")
        Me.LabelMet.Name = "LabelMet"
        '
        'ComboBoxMet
        '
        Me.ComboBoxMet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMet.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxMet, "ComboBoxMet")
        Me.ComboBoxMet.Name = "ComboBoxMet"
        Me.ToolTip1.SetToolTip(Me.ComboBoxMet, resources.GetString("ComboBoxMet.ToolTip"))
        '
        'ButtonCalc
        '
        resources.ApplyResources(Me.ButtonCalc, "ButtonCalc")
        Me.ButtonCalc.Name = "ButtonCalc"
        Me.ButtonCalc.UseVisualStyleBackColor = True
        '
        'TextBoxRe
        '
        resources.ApplyResources(Me.TextBoxRe, "TextBoxRe")
        Me.TextBoxRe.Name = "TextBoxRe"
        Me.TextBoxRe.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.TextBoxRe, resources.GetString("TextBoxRe.ToolTip"))
        '
        'TextBoxDPf
        '
        resources.ApplyResources(Me.TextBoxDPf, "TextBoxDPf")
        Me.TextBoxDPf.Name = "TextBoxDPf"
        Me.TextBoxDPf.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.TextBoxDPf, resources.GetString("TextBoxDPf.ToolTip"))
        '
        'ComboBoxDPf
        '
        Me.ComboBoxDPf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDPf.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxDPf, "ComboBoxDPf")
        Me.ComboBoxDPf.Name = "ComboBoxDPf"
        '
        'TextBoxf
        '
        resources.ApplyResources(Me.TextBoxf, "TextBoxf")
        Me.TextBoxf.Name = "TextBoxf"
        Me.TextBoxf.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.TextBoxf, resources.GetString("TextBoxf.ToolTip"))
        '
        'LabelRe
        '
        resources.ApplyResources(Me.LabelRe, "LabelRe")
        Me.LabelRe.Name = "LabelRe"
        '
        'LabelDPf
        '
        resources.ApplyResources(Me.LabelDPf, "LabelDPf")
        Me.LabelDPf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelDPf.Name = "LabelDPf"
        '
        'TextBoxv
        '
        resources.ApplyResources(Me.TextBoxv, "TextBoxv")
        Me.TextBoxv.Name = "TextBoxv"
        Me.TextBoxv.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.TextBoxv, resources.GetString("TextBoxv.ToolTip"))
        '
        'Labelf
        '
        resources.ApplyResources(Me.Labelf, "Labelf")
        Me.Labelf.Name = "Labelf"
        '
        'ComboBoxv
        '
        Me.ComboBoxv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxv.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxv, "ComboBoxv")
        Me.ComboBoxv.Name = "ComboBoxv"
        '
        'Labelv
        '
        resources.ApplyResources(Me.Labelv, "Labelv")
        Me.Labelv.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Labelv.Name = "Labelv"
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
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ButtonCalc)
        Me.GroupBox3.Controls.Add(Me.Labelv)
        Me.GroupBox3.Controls.Add(Me.TextBoxRe)
        Me.GroupBox3.Controls.Add(Me.ComboBoxv)
        Me.GroupBox3.Controls.Add(Me.TextBoxDPf)
        Me.GroupBox3.Controls.Add(Me.Labelf)
        Me.GroupBox3.Controls.Add(Me.ComboBoxDPf)
        Me.GroupBox3.Controls.Add(Me.TextBoxv)
        Me.GroupBox3.Controls.Add(Me.TextBoxf)
        Me.GroupBox3.Controls.Add(Me.LabelRe)
        Me.GroupBox3.Controls.Add(Me.LabelDPf)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonNew, Me.ToolStripButtonLoad, Me.ToolStripButtonSave, Me.ToolStripSeparator1, Me.ToolStripButtonTitle, Me.ToolStripButtonPrint, Me.ToolStripButtonXLS})
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        '
        'ToolStripButtonNew
        '
        Me.ToolStripButtonNew.Image = My.Resources.Resources.File_New
        resources.ApplyResources(Me.ToolStripButtonNew, "ToolStripButtonNew")
        Me.ToolStripButtonNew.Name = "ToolStripButtonNew"
        '
        'ToolStripButtonLoad
        '
        Me.ToolStripButtonLoad.Image = My.Resources.Resources.File_Load
        resources.ApplyResources(Me.ToolStripButtonLoad, "ToolStripButtonLoad")
        Me.ToolStripButtonLoad.Name = "ToolStripButtonLoad"
        '
        'ToolStripButtonSave
        '
        Me.ToolStripButtonSave.Image = My.Resources.Resources.File_Save
        resources.ApplyResources(Me.ToolStripButtonSave, "ToolStripButtonSave")
        Me.ToolStripButtonSave.Name = "ToolStripButtonSave"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'ToolStripButtonTitle
        '
        Me.ToolStripButtonTitle.Image = My.Resources.Resources.File_Label
        resources.ApplyResources(Me.ToolStripButtonTitle, "ToolStripButtonTitle")
        Me.ToolStripButtonTitle.Name = "ToolStripButtonTitle"
        '
        'ToolStripButtonPrint
        '
        Me.ToolStripButtonPrint.Image = My.Resources.Resources.File_Print
        resources.ApplyResources(Me.ToolStripButtonPrint, "ToolStripButtonPrint")
        Me.ToolStripButtonPrint.Name = "ToolStripButtonPrint"
        '
        'ToolStripButtonXLS
        '
        Me.ToolStripButtonXLS.Image = My.Resources.Resources.File_Excel
        resources.ApplyResources(Me.ToolStripButtonXLS, "ToolStripButtonXLS")
        Me.ToolStripButtonXLS.Name = "ToolStripButtonXLS"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "dpl"
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "dpl"
        resources.ApplyResources(Me.SaveFileDialog1, "SaveFileDialog1")
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "Belvitia - LiqDrop"
        '
        'LiqDrop
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LiqDrop"
        Me.ShowIcon = False
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelD As System.Windows.Forms.Label
    Friend WithEvents LabelMu As System.Windows.Forms.Label
    Friend WithEvents LabelRho As System.Windows.Forms.Label
    Friend WithEvents TextBoxD As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxD As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxMu As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxMu As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxRho As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxRho As System.Windows.Forms.ComboBox
    Friend WithEvents Labelk As System.Windows.Forms.Label
    Friend WithEvents LabelEpsilon As System.Windows.Forms.Label
    Friend WithEvents LabelL As System.Windows.Forms.Label
    Friend WithEvents TextBoxL As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxL As System.Windows.Forms.ComboBox
    Friend WithEvents LabelH As System.Windows.Forms.Label
    Friend WithEvents LabelP2 As System.Windows.Forms.Label
    Friend WithEvents LabelP1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxH As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxP2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxH As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxP1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxP2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxP1 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelQ As System.Windows.Forms.Label
    Friend WithEvents TextBoxQ As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxQ As System.Windows.Forms.ComboBox
    Friend WithEvents Labelk2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxk As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRe As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDPf As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxDPf As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxf As System.Windows.Forms.TextBox
    Friend WithEvents LabelRe As System.Windows.Forms.Label
    Friend WithEvents LabelDPf As System.Windows.Forms.Label
    Friend WithEvents TextBoxv As System.Windows.Forms.TextBox
    Friend WithEvents Labelf As System.Windows.Forms.Label
    Friend WithEvents ComboBoxv As System.Windows.Forms.ComboBox
    Friend WithEvents Labelv As System.Windows.Forms.Label
    Friend WithEvents LabelMet As System.Windows.Forms.Label
    Friend WithEvents ComboBoxMet As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonCalc As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonLoad As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonTitle As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TextBoxEpsilon As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxEpsilon As System.Windows.Forms.ComboBox
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolStripButtonXLS As System.Windows.Forms.ToolStripButton
End Class
