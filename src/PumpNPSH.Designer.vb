<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PumpNPSH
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PumpNPSH))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonLoad = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonTitle = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonXLS = New System.Windows.Forms.ToolStripButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LabelTipo = New System.Windows.Forms.Label()
        Me.ComboBoxTipo = New System.Windows.Forms.ComboBox()
        Me.LabelLiq = New System.Windows.Forms.Label()
        Me.ComboBoxLiq = New System.Windows.Forms.ComboBox()
        Me.LabelN = New System.Windows.Forms.Label()
        Me.TextBoxN = New System.Windows.Forms.TextBox()
        Me.LabelNbombas = New System.Windows.Forms.Label()
        Me.TextBoxNbombas = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LabelQ = New System.Windows.Forms.Label()
        Me.TextBoxQ = New System.Windows.Forms.TextBox()
        Me.ComboBoxQ = New System.Windows.Forms.ComboBox()
        Me.LabelRho = New System.Windows.Forms.Label()
        Me.TextBoxRho = New System.Windows.Forms.TextBox()
        Me.ComboBoxRho = New System.Windows.Forms.ComboBox()
        Me.LabelMu = New System.Windows.Forms.Label()
        Me.TextBoxMu = New System.Windows.Forms.TextBox()
        Me.ComboBoxMu = New System.Windows.Forms.ComboBox()
        Me.LabelPv = New System.Windows.Forms.Label()
        Me.TextBoxPv = New System.Windows.Forms.TextBox()
        Me.ComboBoxPv = New System.Windows.Forms.ComboBox()
        Me.LabelP = New System.Windows.Forms.Label()
        Me.TextBoxP = New System.Windows.Forms.TextBox()
        Me.ComboBoxP = New System.Windows.Forms.ComboBox()
        Me.CheckBoxPatm = New System.Windows.Forms.CheckBox()
        Me.LabelH = New System.Windows.Forms.Label()
        Me.TextBoxH = New System.Windows.Forms.TextBox()
        Me.ComboBoxH = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.LabelD = New System.Windows.Forms.Label()
        Me.TextBoxD = New System.Windows.Forms.TextBox()
        Me.ComboBoxD = New System.Windows.Forms.ComboBox()
        Me.LabelL = New System.Windows.Forms.Label()
        Me.TextBoxL = New System.Windows.Forms.TextBox()
        Me.ComboBoxL = New System.Windows.Forms.ComboBox()
        Me.LabelEpsilon = New System.Windows.Forms.Label()
        Me.TextBoxEpsilon = New System.Windows.Forms.TextBox()
        Me.ComboBoxEpsilon = New System.Windows.Forms.ComboBox()
        Me.LabelLacc = New System.Windows.Forms.Label()
        Me.TextBoxLacc = New System.Windows.Forms.TextBox()
        Me.LabelLacc2 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.LabelNPSH = New System.Windows.Forms.Label()
        Me.TextBoxNPSH = New System.Windows.Forms.TextBox()
        Me.ComboBoxNPSH = New System.Windows.Forms.ComboBox()
        Me.ButtonCalc = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ListViewMsgs = New System.Windows.Forms.ListView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonNew, Me.ToolStripButtonLoad, Me.ToolStripButtonSave, Me.ToolStripSeparator1, Me.ToolStripButtonTitle, Me.ToolStripButtonPrint, Me.ToolStripButtonXLS})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.Name = "ToolStrip1"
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
        resources.ApplyResources(Me.ToolStripButtonXLS, "ToolStripButtonXLS")
        Me.ToolStripButtonXLS.Name = "ToolStripButtonXLS"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LabelTipo)
        Me.GroupBox1.Controls.Add(Me.ComboBoxTipo)
        Me.GroupBox1.Controls.Add(Me.LabelLiq)
        Me.GroupBox1.Controls.Add(Me.ComboBoxLiq)
        Me.GroupBox1.Controls.Add(Me.LabelN)
        Me.GroupBox1.Controls.Add(Me.TextBoxN)
        Me.GroupBox1.Controls.Add(Me.LabelNbombas)
        Me.GroupBox1.Controls.Add(Me.TextBoxNbombas)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'LabelTipo
        '
        resources.ApplyResources(Me.LabelTipo, "LabelTipo")
        Me.LabelTipo.Name = "LabelTipo"
        '
        'ComboBoxTipo
        '
        Me.ComboBoxTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTipo.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxTipo, "ComboBoxTipo")
        Me.ComboBoxTipo.Name = "ComboBoxTipo"
        '
        'LabelLiq
        '
        resources.ApplyResources(Me.LabelLiq, "LabelLiq")
        Me.LabelLiq.Name = "LabelLiq"
        '
        'ComboBoxLiq
        '
        Me.ComboBoxLiq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLiq.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxLiq, "ComboBoxLiq")
        Me.ComboBoxLiq.Name = "ComboBoxLiq"
        '
        'LabelN
        '
        resources.ApplyResources(Me.LabelN, "LabelN")
        Me.LabelN.Name = "LabelN"
        '
        'TextBoxN
        '
        resources.ApplyResources(Me.TextBoxN, "TextBoxN")
        Me.TextBoxN.Name = "TextBoxN"
        '
        'LabelNbombas
        '
        resources.ApplyResources(Me.LabelNbombas, "LabelNbombas")
        Me.LabelNbombas.Name = "LabelNbombas"
        Me.ToolTip1.SetToolTip(Me.LabelNbombas, resources.GetString("LabelNbombas.ToolTip"))
        '
        'TextBoxNbombas
        '
        resources.ApplyResources(Me.TextBoxNbombas, "TextBoxNbombas")
        Me.TextBoxNbombas.Name = "TextBoxNbombas"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LabelQ)
        Me.GroupBox2.Controls.Add(Me.TextBoxQ)
        Me.GroupBox2.Controls.Add(Me.ComboBoxQ)
        Me.GroupBox2.Controls.Add(Me.LabelRho)
        Me.GroupBox2.Controls.Add(Me.TextBoxRho)
        Me.GroupBox2.Controls.Add(Me.ComboBoxRho)
        Me.GroupBox2.Controls.Add(Me.LabelMu)
        Me.GroupBox2.Controls.Add(Me.TextBoxMu)
        Me.GroupBox2.Controls.Add(Me.ComboBoxMu)
        Me.GroupBox2.Controls.Add(Me.LabelPv)
        Me.GroupBox2.Controls.Add(Me.TextBoxPv)
        Me.GroupBox2.Controls.Add(Me.ComboBoxPv)
        Me.GroupBox2.Controls.Add(Me.LabelP)
        Me.GroupBox2.Controls.Add(Me.TextBoxP)
        Me.GroupBox2.Controls.Add(Me.ComboBoxP)
        Me.GroupBox2.Controls.Add(Me.CheckBoxPatm)
        Me.GroupBox2.Controls.Add(Me.LabelH)
        Me.GroupBox2.Controls.Add(Me.TextBoxH)
        Me.GroupBox2.Controls.Add(Me.ComboBoxH)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'LabelQ
        '
        resources.ApplyResources(Me.LabelQ, "LabelQ")
        Me.LabelQ.Name = "LabelQ"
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
        'LabelRho
        '
        resources.ApplyResources(Me.LabelRho, "LabelRho")
        Me.LabelRho.Name = "LabelRho"
        '
        'TextBoxRho
        '
        resources.ApplyResources(Me.TextBoxRho, "TextBoxRho")
        Me.TextBoxRho.Name = "TextBoxRho"
        '
        'ComboBoxRho
        '
        Me.ComboBoxRho.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRho.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxRho, "ComboBoxRho")
        Me.ComboBoxRho.Name = "ComboBoxRho"
        '
        'LabelMu
        '
        resources.ApplyResources(Me.LabelMu, "LabelMu")
        Me.LabelMu.Name = "LabelMu"
        '
        'TextBoxMu
        '
        resources.ApplyResources(Me.TextBoxMu, "TextBoxMu")
        Me.TextBoxMu.Name = "TextBoxMu"
        '
        'ComboBoxMu
        '
        Me.ComboBoxMu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMu.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxMu, "ComboBoxMu")
        Me.ComboBoxMu.Name = "ComboBoxMu"
        '
        'LabelPv
        '
        resources.ApplyResources(Me.LabelPv, "LabelPv")
        Me.LabelPv.Name = "LabelPv"
        '
        'TextBoxPv
        '
        resources.ApplyResources(Me.TextBoxPv, "TextBoxPv")
        Me.TextBoxPv.Name = "TextBoxPv"
        '
        'ComboBoxPv
        '
        Me.ComboBoxPv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPv.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxPv, "ComboBoxPv")
        Me.ComboBoxPv.Name = "ComboBoxPv"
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
        'CheckBoxPatm
        '
        resources.ApplyResources(Me.CheckBoxPatm, "CheckBoxPatm")
        Me.CheckBoxPatm.Name = "CheckBoxPatm"
        Me.CheckBoxPatm.UseVisualStyleBackColor = True
        '
        'LabelH
        '
        resources.ApplyResources(Me.LabelH, "LabelH")
        Me.LabelH.Name = "LabelH"
        Me.ToolTip1.SetToolTip(Me.LabelH, resources.GetString("LabelH.ToolTip"))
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
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LabelD)
        Me.GroupBox3.Controls.Add(Me.TextBoxD)
        Me.GroupBox3.Controls.Add(Me.ComboBoxD)
        Me.GroupBox3.Controls.Add(Me.LabelL)
        Me.GroupBox3.Controls.Add(Me.TextBoxL)
        Me.GroupBox3.Controls.Add(Me.ComboBoxL)
        Me.GroupBox3.Controls.Add(Me.LabelEpsilon)
        Me.GroupBox3.Controls.Add(Me.TextBoxEpsilon)
        Me.GroupBox3.Controls.Add(Me.ComboBoxEpsilon)
        Me.GroupBox3.Controls.Add(Me.LabelLacc)
        Me.GroupBox3.Controls.Add(Me.TextBoxLacc)
        Me.GroupBox3.Controls.Add(Me.LabelLacc2)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'LabelD
        '
        resources.ApplyResources(Me.LabelD, "LabelD")
        Me.LabelD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelD.Name = "LabelD"
        Me.ToolTip1.SetToolTip(Me.LabelD, resources.GetString("LabelD.ToolTip"))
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
        'LabelL
        '
        resources.ApplyResources(Me.LabelL, "LabelL")
        Me.LabelL.Name = "LabelL"
        '
        'TextBoxL
        '
        resources.ApplyResources(Me.TextBoxL, "TextBoxL")
        Me.TextBoxL.Name = "TextBoxL"
        '
        'ComboBoxL
        '
        Me.ComboBoxL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxL.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxL, "ComboBoxL")
        Me.ComboBoxL.Name = "ComboBoxL"
        '
        'LabelEpsilon
        '
        resources.ApplyResources(Me.LabelEpsilon, "LabelEpsilon")
        Me.LabelEpsilon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelEpsilon.Name = "LabelEpsilon"
        Me.ToolTip1.SetToolTip(Me.LabelEpsilon, resources.GetString("LabelEpsilon.ToolTip"))
        '
        'TextBoxEpsilon
        '
        resources.ApplyResources(Me.TextBoxEpsilon, "TextBoxEpsilon")
        Me.TextBoxEpsilon.Name = "TextBoxEpsilon"
        '
        'ComboBoxEpsilon
        '
        Me.ComboBoxEpsilon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEpsilon.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxEpsilon, "ComboBoxEpsilon")
        Me.ComboBoxEpsilon.Name = "ComboBoxEpsilon"
        '
        'LabelLacc
        '
        resources.ApplyResources(Me.LabelLacc, "LabelLacc")
        Me.LabelLacc.Name = "LabelLacc"
        '
        'TextBoxLacc
        '
        resources.ApplyResources(Me.TextBoxLacc, "TextBoxLacc")
        Me.TextBoxLacc.Name = "TextBoxLacc"
        '
        'LabelLacc2
        '
        resources.ApplyResources(Me.LabelLacc2, "LabelLacc2")
        Me.LabelLacc2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelLacc2.Name = "LabelLacc2"
        Me.ToolTip1.SetToolTip(Me.LabelLacc2, resources.GetString("LabelLacc2.ToolTip"))
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.LabelNPSH)
        Me.GroupBox4.Controls.Add(Me.TextBoxNPSH)
        Me.GroupBox4.Controls.Add(Me.ComboBoxNPSH)
        Me.GroupBox4.Controls.Add(Me.ButtonCalc)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'LabelNPSH
        '
        resources.ApplyResources(Me.LabelNPSH, "LabelNPSH")
        Me.LabelNPSH.Name = "LabelNPSH"
        '
        'TextBoxNPSH
        '
        resources.ApplyResources(Me.TextBoxNPSH, "TextBoxNPSH")
        Me.TextBoxNPSH.Name = "TextBoxNPSH"
        Me.TextBoxNPSH.ReadOnly = True
        '
        'ComboBoxNPSH
        '
        Me.ComboBoxNPSH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxNPSH.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxNPSH, "ComboBoxNPSH")
        Me.ComboBoxNPSH.Name = "ComboBoxNPSH"
        '
        'ButtonCalc
        '
        resources.ApplyResources(Me.ButtonCalc, "ButtonCalc")
        Me.ButtonCalc.Name = "ButtonCalc"
        Me.ButtonCalc.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ListViewMsgs)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ListViewMsgs
        '
        resources.ApplyResources(Me.ListViewMsgs, "ListViewMsgs")
        Me.ListViewMsgs.MultiSelect = False
        Me.ListViewMsgs.Name = "ListViewMsgs"
        Me.ListViewMsgs.SmallImageList = Me.ImageList1
        Me.ListViewMsgs.UseCompatibleStateImageBehavior = False
        Me.ListViewMsgs.View = System.Windows.Forms.View.List
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "information.png")
        Me.ImageList1.Images.SetKeyName(1, "error.png")
        Me.ImageList1.Images.SetKeyName(2, "exclamation.png")
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "nps"
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "nps"
        resources.ApplyResources(Me.SaveFileDialog1, "SaveFileDialog1")
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "Belvitia - PumpNPSH"
        '
        'PumpNPSH
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PumpNPSH"
        Me.ShowIcon = False
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonLoad As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonTitle As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonXLS As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelTipo As System.Windows.Forms.Label
    Friend WithEvents ComboBoxTipo As System.Windows.Forms.ComboBox
    Friend WithEvents LabelLiq As System.Windows.Forms.Label
    Friend WithEvents ComboBoxLiq As System.Windows.Forms.ComboBox
    Friend WithEvents LabelN As System.Windows.Forms.Label
    Friend WithEvents TextBoxN As System.Windows.Forms.TextBox
    Friend WithEvents LabelNbombas As System.Windows.Forms.Label
    Friend WithEvents TextBoxNbombas As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelQ As System.Windows.Forms.Label
    Friend WithEvents TextBoxQ As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxQ As System.Windows.Forms.ComboBox
    Friend WithEvents LabelRho As System.Windows.Forms.Label
    Friend WithEvents TextBoxRho As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxRho As System.Windows.Forms.ComboBox
    Friend WithEvents LabelMu As System.Windows.Forms.Label
    Friend WithEvents TextBoxMu As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxMu As System.Windows.Forms.ComboBox
    Friend WithEvents LabelPv As System.Windows.Forms.Label
    Friend WithEvents TextBoxPv As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxPv As System.Windows.Forms.ComboBox
    Friend WithEvents LabelP As System.Windows.Forms.Label
    Friend WithEvents TextBoxP As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxP As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxPatm As System.Windows.Forms.CheckBox
    Friend WithEvents LabelH As System.Windows.Forms.Label
    Friend WithEvents TextBoxH As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxH As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelD As System.Windows.Forms.Label
    Friend WithEvents TextBoxD As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxD As System.Windows.Forms.ComboBox
    Friend WithEvents LabelL As System.Windows.Forms.Label
    Friend WithEvents TextBoxL As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxL As System.Windows.Forms.ComboBox
    Friend WithEvents LabelEpsilon As System.Windows.Forms.Label
    Friend WithEvents TextBoxEpsilon As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxEpsilon As System.Windows.Forms.ComboBox
    Friend WithEvents LabelLacc As System.Windows.Forms.Label
    Friend WithEvents TextBoxLacc As System.Windows.Forms.TextBox
    Friend WithEvents LabelLacc2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelNPSH As System.Windows.Forms.Label
    Friend WithEvents TextBoxNPSH As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxNPSH As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonCalc As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ListViewMsgs As System.Windows.Forms.ListView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
End Class
