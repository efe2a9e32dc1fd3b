Partial Public Class SepRate

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SepRate))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ConfigurePrintLabelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportFromHYSYSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectStandardSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ComboBoxMethod = New System.Windows.Forms.ToolStripComboBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageVessel = New System.Windows.Forms.TabPage()
        Me.TabPageLevels = New System.Windows.Forms.TabPage()
        Me.TabPageMsgs = New System.Windows.Forms.TabPage()
        Me.GroupGas = New System.Windows.Forms.GroupBox()
        Me.LabelQg = New System.Windows.Forms.Label()
        Me.TextBoxQg = New System.Windows.Forms.TextBox()
        Me.ComboBoxQg = New System.Windows.Forms.ComboBox()
        Me.LabelSG = New System.Windows.Forms.Label()
        Me.TextBoxSG = New System.Windows.Forms.TextBox()
        Me.LabelZ = New System.Windows.Forms.Label()
        Me.TextBoxZ = New System.Windows.Forms.TextBox()
        Me.LabelMug = New System.Windows.Forms.Label()
        Me.TextBoxMug = New System.Windows.Forms.TextBox()
        Me.ComboBoxMug = New System.Windows.Forms.ComboBox()
        Me.GroupLiq = New System.Windows.Forms.GroupBox()
        Me.LabelQl = New System.Windows.Forms.Label()
        Me.TextBoxQl = New System.Windows.Forms.TextBox()
        Me.ComboBoxQl = New System.Windows.Forms.ComboBox()
        Me.LabelRhol = New System.Windows.Forms.Label()
        Me.TextBoxRhol = New System.Windows.Forms.TextBox()
        Me.ComboBoxRhol = New System.Windows.Forms.ComboBox()
        Me.LabelMul = New System.Windows.Forms.Label()
        Me.TextBoxMul = New System.Windows.Forms.TextBox()
        Me.ComboBoxMul = New System.Windows.Forms.ComboBox()
        Me.PanelHeavyProps = New System.Windows.Forms.Panel()
        Me.LabelQh = New System.Windows.Forms.Label()
        Me.TextBoxQh = New System.Windows.Forms.TextBox()
        Me.ComboBoxQh = New System.Windows.Forms.ComboBox()
        Me.LabelRhoh = New System.Windows.Forms.Label()
        Me.TextBoxRhoh = New System.Windows.Forms.TextBox()
        Me.ComboBoxRhoh = New System.Windows.Forms.ComboBox()
        Me.LabelMuh = New System.Windows.Forms.Label()
        Me.TextBoxMuh = New System.Windows.Forms.TextBox()
        Me.ComboBoxMuh = New System.Windows.Forms.ComboBox()
        Me.ButtonGo = New System.Windows.Forms.Button()
        Me.GroupDim = New System.Windows.Forms.GroupBox()
        Me.LabelTipoSep = New System.Windows.Forms.Label()
        Me.ComboTipoSep = New System.Windows.Forms.ComboBox()
        Me.LabelME = New System.Windows.Forms.Label()
        Me.ComboBoxME = New System.Windows.Forms.ComboBox()
        Me.LabelDi = New System.Windows.Forms.Label()
        Me.TextBoxDi = New System.Windows.Forms.TextBox()
        Me.ComboBoxDi = New System.Windows.Forms.ComboBox()
        Me.LabelH = New System.Windows.Forms.Label()
        Me.TextBoxH = New System.Windows.Forms.TextBox()
        Me.ComboBoxH = New System.Windows.Forms.ComboBox()
        Me.PanelHe = New System.Windows.Forms.Panel()
        Me.LabelHe = New System.Windows.Forms.Label()
        Me.TextBoxHe = New System.Windows.Forms.TextBox()
        Me.ComboBoxHe = New System.Windows.Forms.ComboBox()
        Me.LabelP = New System.Windows.Forms.Label()
        Me.TextBoxP = New System.Windows.Forms.TextBox()
        Me.ComboBoxP = New System.Windows.Forms.ComboBox()
        Me.LabelT = New System.Windows.Forms.Label()
        Me.TextBoxT = New System.Windows.Forms.TextBox()
        Me.ComboBoxT = New System.Windows.Forms.ComboBox()
        Me.LabelNLL = New System.Windows.Forms.Label()
        Me.TextBoxNLL = New System.Windows.Forms.TextBox()
        Me.ComboBoxNLL = New System.Windows.Forms.ComboBox()
        Me.LabelTauL = New System.Windows.Forms.Label()
        Me.TextBoxTauL = New System.Windows.Forms.TextBox()
        Me.PanelHeavyNLLTau = New System.Windows.Forms.Panel()
        Me.LabelINLL = New System.Windows.Forms.Label()
        Me.TextBoxINLL = New System.Windows.Forms.TextBox()
        Me.ComboBoxINLL = New System.Windows.Forms.ComboBox()
        Me.LabelTauH = New System.Windows.Forms.Label()
        Me.TextBoxTauH = New System.Windows.Forms.TextBox()
        Me.GroupBoxLLL = New System.Windows.Forms.GroupBox()
        Me.LabelHLL = New System.Windows.Forms.Label()
        Me.TextBoxHLL = New System.Windows.Forms.TextBox()
        Me.ComboBoxHLL = New System.Windows.Forms.ComboBox()
        Me.LabelNLL2 = New System.Windows.Forms.Label()
        Me.TextBoxNLL2 = New System.Windows.Forms.TextBox()
        Me.ComboBoxNLL2 = New System.Windows.Forms.ComboBox()
        Me.LabelLLL = New System.Windows.Forms.Label()
        Me.TextBoxLLL = New System.Windows.Forms.TextBox()
        Me.ComboBoxLLL = New System.Windows.Forms.ComboBox()
        Me.LabelSurgeL = New System.Windows.Forms.Label()
        Me.TextBoxSurgeL = New System.Windows.Forms.TextBox()
        Me.LabelHoldupL = New System.Windows.Forms.Label()
        Me.TextBoxHoldupL = New System.Windows.Forms.TextBox()
        Me.GroupBoxLLH = New System.Windows.Forms.GroupBox()
        Me.LabelIHLL = New System.Windows.Forms.Label()
        Me.TextBoxIHLL = New System.Windows.Forms.TextBox()
        Me.ComboBoxIHLL = New System.Windows.Forms.ComboBox()
        Me.LabelINLL2 = New System.Windows.Forms.Label()
        Me.TextBoxINLL2 = New System.Windows.Forms.TextBox()
        Me.ComboBoxINLL2 = New System.Windows.Forms.ComboBox()
        Me.LabelILLL = New System.Windows.Forms.Label()
        Me.TextBoxILLL = New System.Windows.Forms.TextBox()
        Me.ComboBoxILLL = New System.Windows.Forms.ComboBox()
        Me.LabelSurgeH = New System.Windows.Forms.Label()
        Me.TextBoxSurgeH = New System.Windows.Forms.TextBox()
        Me.LabelHoldupH = New System.Windows.Forms.Label()
        Me.TextBoxHoldupH = New System.Windows.Forms.TextBox()
        Me.ButtonGoLL = New System.Windows.Forms.Button()
        Me.GroupNozz = New System.Windows.Forms.GroupBox()
        Me.LabelNozzleIn = New System.Windows.Forms.Label()
        Me.TextBoxNozzleIn = New System.Windows.Forms.TextBox()
        Me.LabelNozzleOutL = New System.Windows.Forms.Label()
        Me.TextBoxNozzleOutL = New System.Windows.Forms.TextBox()
        Me.PanelHeavyNozzle = New System.Windows.Forms.Panel()
        Me.LabelNozzleOutH = New System.Windows.Forms.Label()
        Me.TextBoxNozzleOutH = New System.Windows.Forms.TextBox()
        Me.ListViewMsgs = New System.Windows.Forms.ListView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me._components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageVessel.SuspendLayout()
        Me.TabPageLevels.SuspendLayout()
        Me.TabPageMsgs.SuspendLayout()
        Me.GroupGas.SuspendLayout()
        Me.GroupLiq.SuspendLayout()
        Me.PanelHeavyProps.SuspendLayout()
        Me.GroupDim.SuspendLayout()
        Me.PanelHe.SuspendLayout()
        Me.PanelHeavyNLLTau.SuspendLayout()
        Me.GroupBoxLLL.SuspendLayout()
        Me.GroupBoxLLH.SuspendLayout()
        Me.GroupNozz.SuspendLayout()
        Me.PanelHeavyNozzle.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1, Me.ToolStripDropDownButton2, Me.ToolStripLabel1, Me.ComboBoxMethod})
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.LoadToolStripMenuItem, Me.SaveToolStripMenuItem, Me.ToolStripSeparator1, Me.ConfigurePrintLabelToolStripMenuItem, Me.PrintToolStripMenuItem, Me.ExportToExcelToolStripMenuItem, Me.ImportFromHYSYSToolStripMenuItem})
        resources.ApplyResources(Me.ToolStripDropDownButton1, "ToolStripDropDownButton1")
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        resources.ApplyResources(Me.NewToolStripMenuItem, "NewToolStripMenuItem")
        '
        'LoadToolStripMenuItem
        '
        Me.LoadToolStripMenuItem.Name = "LoadToolStripMenuItem"
        resources.ApplyResources(Me.LoadToolStripMenuItem, "LoadToolStripMenuItem")
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        resources.ApplyResources(Me.SaveToolStripMenuItem, "SaveToolStripMenuItem")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'ConfigurePrintLabelToolStripMenuItem
        '
        Me.ConfigurePrintLabelToolStripMenuItem.Name = "ConfigurePrintLabelToolStripMenuItem"
        resources.ApplyResources(Me.ConfigurePrintLabelToolStripMenuItem, "ConfigurePrintLabelToolStripMenuItem")
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        resources.ApplyResources(Me.PrintToolStripMenuItem, "PrintToolStripMenuItem")
        '
        'ExportToExcelToolStripMenuItem
        '
        Me.ExportToExcelToolStripMenuItem.Name = "ExportToExcelToolStripMenuItem"
        resources.ApplyResources(Me.ExportToExcelToolStripMenuItem, "ExportToExcelToolStripMenuItem")
        '
        'ImportFromHYSYSToolStripMenuItem
        '
        Me.ImportFromHYSYSToolStripMenuItem.Name = "ImportFromHYSYSToolStripMenuItem"
        resources.ApplyResources(Me.ImportFromHYSYSToolStripMenuItem, "ImportFromHYSYSToolStripMenuItem")
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectStandardSizeToolStripMenuItem})
        resources.ApplyResources(Me.ToolStripDropDownButton2, "ToolStripDropDownButton2")
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        '
        'SelectStandardSizeToolStripMenuItem
        '
        Me.SelectStandardSizeToolStripMenuItem.Name = "SelectStandardSizeToolStripMenuItem"
        resources.ApplyResources(Me.SelectStandardSizeToolStripMenuItem, "SelectStandardSizeToolStripMenuItem")
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        resources.ApplyResources(Me.ToolStripLabel1, "ToolStripLabel1")
        '
        'ComboBoxMethod
        '
        Me.ComboBoxMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMethod.Name = "ComboBoxMethod"
        resources.ApplyResources(Me.ComboBoxMethod, "ComboBoxMethod")
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageVessel)
        Me.TabControl1.Controls.Add(Me.TabPageLevels)
        Me.TabControl1.Controls.Add(Me.TabPageMsgs)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPageVessel
        '
        Me.TabPageVessel.Controls.Add(Me.GroupGas)
        Me.TabPageVessel.Controls.Add(Me.GroupLiq)
        Me.TabPageVessel.Controls.Add(Me.ButtonGo)
        Me.TabPageVessel.Controls.Add(Me.GroupDim)
        resources.ApplyResources(Me.TabPageVessel, "TabPageVessel")
        Me.TabPageVessel.Name = "TabPageVessel"
        Me.TabPageVessel.UseVisualStyleBackColor = True
        '
        'GroupGas
        '
        Me.GroupGas.Controls.Add(Me.LabelQg)
        Me.GroupGas.Controls.Add(Me.TextBoxQg)
        Me.GroupGas.Controls.Add(Me.ComboBoxQg)
        Me.GroupGas.Controls.Add(Me.LabelSG)
        Me.GroupGas.Controls.Add(Me.TextBoxSG)
        Me.GroupGas.Controls.Add(Me.LabelZ)
        Me.GroupGas.Controls.Add(Me.TextBoxZ)
        Me.GroupGas.Controls.Add(Me.LabelMug)
        Me.GroupGas.Controls.Add(Me.TextBoxMug)
        Me.GroupGas.Controls.Add(Me.ComboBoxMug)
        resources.ApplyResources(Me.GroupGas, "GroupGas")
        Me.GroupGas.Name = "GroupGas"
        Me.GroupGas.TabStop = False
        '
        'LabelQg
        '
        resources.ApplyResources(Me.LabelQg, "LabelQg")
        Me.LabelQg.Name = "LabelQg"
        '
        'TextBoxQg
        '
        resources.ApplyResources(Me.TextBoxQg, "TextBoxQg")
        Me.TextBoxQg.Name = "TextBoxQg"
        Me.TextBoxQg.ReadOnly = True
        '
        'ComboBoxQg
        '
        Me.ComboBoxQg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxQg.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxQg, "ComboBoxQg")
        Me.ComboBoxQg.Name = "ComboBoxQg"
        '
        'LabelSG
        '
        resources.ApplyResources(Me.LabelSG, "LabelSG")
        Me.LabelSG.Name = "LabelSG"
        '
        'TextBoxSG
        '
        resources.ApplyResources(Me.TextBoxSG, "TextBoxSG")
        Me.TextBoxSG.Name = "TextBoxSG"
        '
        'LabelZ
        '
        resources.ApplyResources(Me.LabelZ, "LabelZ")
        Me.LabelZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelZ.Name = "LabelZ"
        '
        'TextBoxZ
        '
        resources.ApplyResources(Me.TextBoxZ, "TextBoxZ")
        Me.TextBoxZ.Name = "TextBoxZ"
        '
        'LabelMug
        '
        resources.ApplyResources(Me.LabelMug, "LabelMug")
        Me.LabelMug.Name = "LabelMug"
        '
        'TextBoxMug
        '
        resources.ApplyResources(Me.TextBoxMug, "TextBoxMug")
        Me.TextBoxMug.Name = "TextBoxMug"
        '
        'ComboBoxMug
        '
        Me.ComboBoxMug.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMug.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxMug, "ComboBoxMug")
        Me.ComboBoxMug.Name = "ComboBoxMug"
        '
        'GroupLiq
        '
        Me.GroupLiq.Controls.Add(Me.LabelQl)
        Me.GroupLiq.Controls.Add(Me.TextBoxQl)
        Me.GroupLiq.Controls.Add(Me.ComboBoxQl)
        Me.GroupLiq.Controls.Add(Me.LabelRhol)
        Me.GroupLiq.Controls.Add(Me.TextBoxRhol)
        Me.GroupLiq.Controls.Add(Me.ComboBoxRhol)
        Me.GroupLiq.Controls.Add(Me.LabelMul)
        Me.GroupLiq.Controls.Add(Me.TextBoxMul)
        Me.GroupLiq.Controls.Add(Me.ComboBoxMul)
        Me.GroupLiq.Controls.Add(Me.PanelHeavyProps)
        resources.ApplyResources(Me.GroupLiq, "GroupLiq")
        Me.GroupLiq.Name = "GroupLiq"
        Me.GroupLiq.TabStop = False
        '
        'LabelQl
        '
        resources.ApplyResources(Me.LabelQl, "LabelQl")
        Me.LabelQl.Name = "LabelQl"
        '
        'TextBoxQl
        '
        resources.ApplyResources(Me.TextBoxQl, "TextBoxQl")
        Me.TextBoxQl.Name = "TextBoxQl"
        Me.TextBoxQl.ReadOnly = True
        '
        'ComboBoxQl
        '
        Me.ComboBoxQl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxQl.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxQl, "ComboBoxQl")
        Me.ComboBoxQl.Name = "ComboBoxQl"
        '
        'LabelRhol
        '
        resources.ApplyResources(Me.LabelRhol, "LabelRhol")
        Me.LabelRhol.Name = "LabelRhol"
        '
        'TextBoxRhol
        '
        resources.ApplyResources(Me.TextBoxRhol, "TextBoxRhol")
        Me.TextBoxRhol.Name = "TextBoxRhol"
        '
        'ComboBoxRhol
        '
        Me.ComboBoxRhol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRhol.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxRhol, "ComboBoxRhol")
        Me.ComboBoxRhol.Name = "ComboBoxRhol"
        '
        'LabelMul
        '
        resources.ApplyResources(Me.LabelMul, "LabelMul")
        Me.LabelMul.Name = "LabelMul"
        '
        'TextBoxMul
        '
        resources.ApplyResources(Me.TextBoxMul, "TextBoxMul")
        Me.TextBoxMul.Name = "TextBoxMul"
        '
        'ComboBoxMul
        '
        Me.ComboBoxMul.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMul.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxMul, "ComboBoxMul")
        Me.ComboBoxMul.Name = "ComboBoxMul"
        '
        'PanelHeavyProps
        '
        Me.PanelHeavyProps.Controls.Add(Me.LabelQh)
        Me.PanelHeavyProps.Controls.Add(Me.TextBoxQh)
        Me.PanelHeavyProps.Controls.Add(Me.ComboBoxQh)
        Me.PanelHeavyProps.Controls.Add(Me.LabelRhoh)
        Me.PanelHeavyProps.Controls.Add(Me.TextBoxRhoh)
        Me.PanelHeavyProps.Controls.Add(Me.ComboBoxRhoh)
        Me.PanelHeavyProps.Controls.Add(Me.LabelMuh)
        Me.PanelHeavyProps.Controls.Add(Me.TextBoxMuh)
        Me.PanelHeavyProps.Controls.Add(Me.ComboBoxMuh)
        resources.ApplyResources(Me.PanelHeavyProps, "PanelHeavyProps")
        Me.PanelHeavyProps.Name = "PanelHeavyProps"
        '
        'LabelQh
        '
        resources.ApplyResources(Me.LabelQh, "LabelQh")
        Me.LabelQh.Name = "LabelQh"
        '
        'TextBoxQh
        '
        resources.ApplyResources(Me.TextBoxQh, "TextBoxQh")
        Me.TextBoxQh.Name = "TextBoxQh"
        Me.TextBoxQh.ReadOnly = True
        '
        'ComboBoxQh
        '
        Me.ComboBoxQh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxQh.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxQh, "ComboBoxQh")
        Me.ComboBoxQh.Name = "ComboBoxQh"
        '
        'LabelRhoh
        '
        resources.ApplyResources(Me.LabelRhoh, "LabelRhoh")
        Me.LabelRhoh.Name = "LabelRhoh"
        '
        'TextBoxRhoh
        '
        resources.ApplyResources(Me.TextBoxRhoh, "TextBoxRhoh")
        Me.TextBoxRhoh.Name = "TextBoxRhoh"
        '
        'ComboBoxRhoh
        '
        Me.ComboBoxRhoh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRhoh.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxRhoh, "ComboBoxRhoh")
        Me.ComboBoxRhoh.Name = "ComboBoxRhoh"
        '
        'LabelMuh
        '
        resources.ApplyResources(Me.LabelMuh, "LabelMuh")
        Me.LabelMuh.Name = "LabelMuh"
        '
        'TextBoxMuh
        '
        resources.ApplyResources(Me.TextBoxMuh, "TextBoxMuh")
        Me.TextBoxMuh.Name = "TextBoxMuh"
        '
        'ComboBoxMuh
        '
        Me.ComboBoxMuh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMuh.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxMuh, "ComboBoxMuh")
        Me.ComboBoxMuh.Name = "ComboBoxMuh"
        '
        'ButtonGo
        '
        resources.ApplyResources(Me.ButtonGo, "ButtonGo")
        Me.ButtonGo.Name = "ButtonGo"
        Me.ButtonGo.UseVisualStyleBackColor = True
        '
        'GroupDim
        '
        Me.GroupDim.Controls.Add(Me.LabelTipoSep)
        Me.GroupDim.Controls.Add(Me.ComboTipoSep)
        Me.GroupDim.Controls.Add(Me.LabelME)
        Me.GroupDim.Controls.Add(Me.ComboBoxME)
        Me.GroupDim.Controls.Add(Me.LabelDi)
        Me.GroupDim.Controls.Add(Me.TextBoxDi)
        Me.GroupDim.Controls.Add(Me.ComboBoxDi)
        Me.GroupDim.Controls.Add(Me.LabelH)
        Me.GroupDim.Controls.Add(Me.TextBoxH)
        Me.GroupDim.Controls.Add(Me.ComboBoxH)
        Me.GroupDim.Controls.Add(Me.PanelHe)
        Me.GroupDim.Controls.Add(Me.LabelP)
        Me.GroupDim.Controls.Add(Me.TextBoxP)
        Me.GroupDim.Controls.Add(Me.ComboBoxP)
        Me.GroupDim.Controls.Add(Me.LabelT)
        Me.GroupDim.Controls.Add(Me.TextBoxT)
        Me.GroupDim.Controls.Add(Me.ComboBoxT)
        Me.GroupDim.Controls.Add(Me.LabelNLL)
        Me.GroupDim.Controls.Add(Me.TextBoxNLL)
        Me.GroupDim.Controls.Add(Me.ComboBoxNLL)
        Me.GroupDim.Controls.Add(Me.LabelTauL)
        Me.GroupDim.Controls.Add(Me.TextBoxTauL)
        Me.GroupDim.Controls.Add(Me.PanelHeavyNLLTau)
        resources.ApplyResources(Me.GroupDim, "GroupDim")
        Me.GroupDim.Name = "GroupDim"
        Me.GroupDim.TabStop = False
        '
        'LabelTipoSep
        '
        resources.ApplyResources(Me.LabelTipoSep, "LabelTipoSep")
        Me.LabelTipoSep.Name = "LabelTipoSep"
        '
        'ComboTipoSep
        '
        Me.ComboTipoSep.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboTipoSep.FormattingEnabled = True
        resources.ApplyResources(Me.ComboTipoSep, "ComboTipoSep")
        Me.ComboTipoSep.Name = "ComboTipoSep"
        '
        'LabelME
        '
        resources.ApplyResources(Me.LabelME, "LabelME")
        Me.LabelME.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelME.Name = "LabelME"
        '
        'ComboBoxME
        '
        Me.ComboBoxME.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxME.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxME, "ComboBoxME")
        Me.ComboBoxME.Name = "ComboBoxME"
        '
        'LabelDi
        '
        resources.ApplyResources(Me.LabelDi, "LabelDi")
        Me.LabelDi.Name = "LabelDi"
        '
        'TextBoxDi
        '
        resources.ApplyResources(Me.TextBoxDi, "TextBoxDi")
        Me.TextBoxDi.Name = "TextBoxDi"
        '
        'ComboBoxDi
        '
        Me.ComboBoxDi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDi.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxDi, "ComboBoxDi")
        Me.ComboBoxDi.Name = "ComboBoxDi"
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
        'PanelHe
        '
        Me.PanelHe.Controls.Add(Me.LabelHe)
        Me.PanelHe.Controls.Add(Me.TextBoxHe)
        Me.PanelHe.Controls.Add(Me.ComboBoxHe)
        resources.ApplyResources(Me.PanelHe, "PanelHe")
        Me.PanelHe.Name = "PanelHe"
        '
        'LabelHe
        '
        resources.ApplyResources(Me.LabelHe, "LabelHe")
        Me.LabelHe.Name = "LabelHe"
        '
        'TextBoxHe
        '
        resources.ApplyResources(Me.TextBoxHe, "TextBoxHe")
        Me.TextBoxHe.Name = "TextBoxHe"
        '
        'ComboBoxHe
        '
        Me.ComboBoxHe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxHe.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxHe, "ComboBoxHe")
        Me.ComboBoxHe.Name = "ComboBoxHe"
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
        'LabelNLL
        '
        resources.ApplyResources(Me.LabelNLL, "LabelNLL")
        Me.LabelNLL.Name = "LabelNLL"
        '
        'TextBoxNLL
        '
        resources.ApplyResources(Me.TextBoxNLL, "TextBoxNLL")
        Me.TextBoxNLL.Name = "TextBoxNLL"
        '
        'ComboBoxNLL
        '
        Me.ComboBoxNLL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxNLL.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxNLL, "ComboBoxNLL")
        Me.ComboBoxNLL.Name = "ComboBoxNLL"
        '
        'LabelTauL
        '
        resources.ApplyResources(Me.LabelTauL, "LabelTauL")
        Me.LabelTauL.Name = "LabelTauL"
        '
        'TextBoxTauL
        '
        resources.ApplyResources(Me.TextBoxTauL, "TextBoxTauL")
        Me.TextBoxTauL.Name = "TextBoxTauL"
        '
        'PanelHeavyNLLTau
        '
        Me.PanelHeavyNLLTau.Controls.Add(Me.LabelINLL)
        Me.PanelHeavyNLLTau.Controls.Add(Me.TextBoxINLL)
        Me.PanelHeavyNLLTau.Controls.Add(Me.ComboBoxINLL)
        Me.PanelHeavyNLLTau.Controls.Add(Me.LabelTauH)
        Me.PanelHeavyNLLTau.Controls.Add(Me.TextBoxTauH)
        resources.ApplyResources(Me.PanelHeavyNLLTau, "PanelHeavyNLLTau")
        Me.PanelHeavyNLLTau.Name = "PanelHeavyNLLTau"
        '
        'LabelINLL
        '
        resources.ApplyResources(Me.LabelINLL, "LabelINLL")
        Me.LabelINLL.Name = "LabelINLL"
        '
        'TextBoxINLL
        '
        resources.ApplyResources(Me.TextBoxINLL, "TextBoxINLL")
        Me.TextBoxINLL.Name = "TextBoxINLL"
        '
        'ComboBoxINLL
        '
        Me.ComboBoxINLL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxINLL.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxINLL, "ComboBoxINLL")
        Me.ComboBoxINLL.Name = "ComboBoxINLL"
        '
        'LabelTauH
        '
        resources.ApplyResources(Me.LabelTauH, "LabelTauH")
        Me.LabelTauH.Name = "LabelTauH"
        '
        'TextBoxTauH
        '
        resources.ApplyResources(Me.TextBoxTauH, "TextBoxTauH")
        Me.TextBoxTauH.Name = "TextBoxTauH"
        '
        'TabPageLevels
        '
        Me.TabPageLevels.Controls.Add(Me.GroupBoxLLL)
        Me.TabPageLevels.Controls.Add(Me.GroupBoxLLH)
        Me.TabPageLevels.Controls.Add(Me.ButtonGoLL)
        Me.TabPageLevels.Controls.Add(Me.GroupNozz)
        resources.ApplyResources(Me.TabPageLevels, "TabPageLevels")
        Me.TabPageLevels.Name = "TabPageLevels"
        Me.TabPageLevels.UseVisualStyleBackColor = True
        '
        'GroupBoxLLL
        '
        Me.GroupBoxLLL.Controls.Add(Me.LabelHLL)
        Me.GroupBoxLLL.Controls.Add(Me.TextBoxHLL)
        Me.GroupBoxLLL.Controls.Add(Me.ComboBoxHLL)
        Me.GroupBoxLLL.Controls.Add(Me.LabelNLL2)
        Me.GroupBoxLLL.Controls.Add(Me.TextBoxNLL2)
        Me.GroupBoxLLL.Controls.Add(Me.ComboBoxNLL2)
        Me.GroupBoxLLL.Controls.Add(Me.LabelLLL)
        Me.GroupBoxLLL.Controls.Add(Me.TextBoxLLL)
        Me.GroupBoxLLL.Controls.Add(Me.ComboBoxLLL)
        Me.GroupBoxLLL.Controls.Add(Me.LabelSurgeL)
        Me.GroupBoxLLL.Controls.Add(Me.TextBoxSurgeL)
        Me.GroupBoxLLL.Controls.Add(Me.LabelHoldupL)
        Me.GroupBoxLLL.Controls.Add(Me.TextBoxHoldupL)
        resources.ApplyResources(Me.GroupBoxLLL, "GroupBoxLLL")
        Me.GroupBoxLLL.Name = "GroupBoxLLL"
        Me.GroupBoxLLL.TabStop = False
        '
        'LabelHLL
        '
        resources.ApplyResources(Me.LabelHLL, "LabelHLL")
        Me.LabelHLL.Name = "LabelHLL"
        '
        'TextBoxHLL
        '
        resources.ApplyResources(Me.TextBoxHLL, "TextBoxHLL")
        Me.TextBoxHLL.Name = "TextBoxHLL"
        '
        'ComboBoxHLL
        '
        Me.ComboBoxHLL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxHLL.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxHLL, "ComboBoxHLL")
        Me.ComboBoxHLL.Name = "ComboBoxHLL"
        '
        'LabelNLL2
        '
        resources.ApplyResources(Me.LabelNLL2, "LabelNLL2")
        Me.LabelNLL2.Name = "LabelNLL2"
        '
        'TextBoxNLL2
        '
        resources.ApplyResources(Me.TextBoxNLL2, "TextBoxNLL2")
        Me.TextBoxNLL2.Name = "TextBoxNLL2"
        Me.TextBoxNLL2.ReadOnly = True
        '
        'ComboBoxNLL2
        '
        Me.ComboBoxNLL2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxNLL2.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxNLL2, "ComboBoxNLL2")
        Me.ComboBoxNLL2.Name = "ComboBoxNLL2"
        '
        'LabelLLL
        '
        resources.ApplyResources(Me.LabelLLL, "LabelLLL")
        Me.LabelLLL.Name = "LabelLLL"
        '
        'TextBoxLLL
        '
        resources.ApplyResources(Me.TextBoxLLL, "TextBoxLLL")
        Me.TextBoxLLL.Name = "TextBoxLLL"
        '
        'ComboBoxLLL
        '
        Me.ComboBoxLLL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLLL.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxLLL, "ComboBoxLLL")
        Me.ComboBoxLLL.Name = "ComboBoxLLL"
        '
        'LabelSurgeL
        '
        resources.ApplyResources(Me.LabelSurgeL, "LabelSurgeL")
        Me.LabelSurgeL.Name = "LabelSurgeL"
        '
        'TextBoxSurgeL
        '
        resources.ApplyResources(Me.TextBoxSurgeL, "TextBoxSurgeL")
        Me.TextBoxSurgeL.Name = "TextBoxSurgeL"
        Me.TextBoxSurgeL.ReadOnly = True
        '
        'LabelHoldupL
        '
        resources.ApplyResources(Me.LabelHoldupL, "LabelHoldupL")
        Me.LabelHoldupL.Name = "LabelHoldupL"
        '
        'TextBoxHoldupL
        '
        resources.ApplyResources(Me.TextBoxHoldupL, "TextBoxHoldupL")
        Me.TextBoxHoldupL.Name = "TextBoxHoldupL"
        Me.TextBoxHoldupL.ReadOnly = True
        '
        'GroupBoxLLH
        '
        Me.GroupBoxLLH.Controls.Add(Me.LabelIHLL)
        Me.GroupBoxLLH.Controls.Add(Me.TextBoxIHLL)
        Me.GroupBoxLLH.Controls.Add(Me.ComboBoxIHLL)
        Me.GroupBoxLLH.Controls.Add(Me.LabelINLL2)
        Me.GroupBoxLLH.Controls.Add(Me.TextBoxINLL2)
        Me.GroupBoxLLH.Controls.Add(Me.ComboBoxINLL2)
        Me.GroupBoxLLH.Controls.Add(Me.LabelILLL)
        Me.GroupBoxLLH.Controls.Add(Me.TextBoxILLL)
        Me.GroupBoxLLH.Controls.Add(Me.ComboBoxILLL)
        Me.GroupBoxLLH.Controls.Add(Me.LabelSurgeH)
        Me.GroupBoxLLH.Controls.Add(Me.TextBoxSurgeH)
        Me.GroupBoxLLH.Controls.Add(Me.LabelHoldupH)
        Me.GroupBoxLLH.Controls.Add(Me.TextBoxHoldupH)
        resources.ApplyResources(Me.GroupBoxLLH, "GroupBoxLLH")
        Me.GroupBoxLLH.Name = "GroupBoxLLH"
        Me.GroupBoxLLH.TabStop = False
        '
        'LabelIHLL
        '
        resources.ApplyResources(Me.LabelIHLL, "LabelIHLL")
        Me.LabelIHLL.Name = "LabelIHLL"
        '
        'TextBoxIHLL
        '
        resources.ApplyResources(Me.TextBoxIHLL, "TextBoxIHLL")
        Me.TextBoxIHLL.Name = "TextBoxIHLL"
        '
        'ComboBoxIHLL
        '
        Me.ComboBoxIHLL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxIHLL.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxIHLL, "ComboBoxIHLL")
        Me.ComboBoxIHLL.Name = "ComboBoxIHLL"
        '
        'LabelINLL2
        '
        resources.ApplyResources(Me.LabelINLL2, "LabelINLL2")
        Me.LabelINLL2.Name = "LabelINLL2"
        '
        'TextBoxINLL2
        '
        resources.ApplyResources(Me.TextBoxINLL2, "TextBoxINLL2")
        Me.TextBoxINLL2.Name = "TextBoxINLL2"
        Me.TextBoxINLL2.ReadOnly = True
        '
        'ComboBoxINLL2
        '
        Me.ComboBoxINLL2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxINLL2.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxINLL2, "ComboBoxINLL2")
        Me.ComboBoxINLL2.Name = "ComboBoxINLL2"
        '
        'LabelILLL
        '
        resources.ApplyResources(Me.LabelILLL, "LabelILLL")
        Me.LabelILLL.Name = "LabelILLL"
        '
        'TextBoxILLL
        '
        resources.ApplyResources(Me.TextBoxILLL, "TextBoxILLL")
        Me.TextBoxILLL.Name = "TextBoxILLL"
        '
        'ComboBoxILLL
        '
        Me.ComboBoxILLL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxILLL.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxILLL, "ComboBoxILLL")
        Me.ComboBoxILLL.Name = "ComboBoxILLL"
        '
        'LabelSurgeH
        '
        resources.ApplyResources(Me.LabelSurgeH, "LabelSurgeH")
        Me.LabelSurgeH.Name = "LabelSurgeH"
        '
        'TextBoxSurgeH
        '
        resources.ApplyResources(Me.TextBoxSurgeH, "TextBoxSurgeH")
        Me.TextBoxSurgeH.Name = "TextBoxSurgeH"
        Me.TextBoxSurgeH.ReadOnly = True
        '
        'LabelHoldupH
        '
        resources.ApplyResources(Me.LabelHoldupH, "LabelHoldupH")
        Me.LabelHoldupH.Name = "LabelHoldupH"
        '
        'TextBoxHoldupH
        '
        resources.ApplyResources(Me.TextBoxHoldupH, "TextBoxHoldupH")
        Me.TextBoxHoldupH.Name = "TextBoxHoldupH"
        Me.TextBoxHoldupH.ReadOnly = True
        '
        'ButtonGoLL
        '
        resources.ApplyResources(Me.ButtonGoLL, "ButtonGoLL")
        Me.ButtonGoLL.Name = "ButtonGoLL"
        Me.ButtonGoLL.UseVisualStyleBackColor = True
        '
        'GroupNozz
        '
        Me.GroupNozz.Controls.Add(Me.LabelNozzleIn)
        Me.GroupNozz.Controls.Add(Me.TextBoxNozzleIn)
        Me.GroupNozz.Controls.Add(Me.LabelNozzleOutL)
        Me.GroupNozz.Controls.Add(Me.TextBoxNozzleOutL)
        Me.GroupNozz.Controls.Add(Me.PanelHeavyNozzle)
        resources.ApplyResources(Me.GroupNozz, "GroupNozz")
        Me.GroupNozz.Name = "GroupNozz"
        Me.GroupNozz.TabStop = False
        '
        'LabelNozzleIn
        '
        resources.ApplyResources(Me.LabelNozzleIn, "LabelNozzleIn")
        Me.LabelNozzleIn.Name = "LabelNozzleIn"
        '
        'TextBoxNozzleIn
        '
        resources.ApplyResources(Me.TextBoxNozzleIn, "TextBoxNozzleIn")
        Me.TextBoxNozzleIn.Name = "TextBoxNozzleIn"
        Me.TextBoxNozzleIn.ReadOnly = True
        '
        'LabelNozzleOutL
        '
        resources.ApplyResources(Me.LabelNozzleOutL, "LabelNozzleOutL")
        Me.LabelNozzleOutL.Name = "LabelNozzleOutL"
        '
        'TextBoxNozzleOutL
        '
        resources.ApplyResources(Me.TextBoxNozzleOutL, "TextBoxNozzleOutL")
        Me.TextBoxNozzleOutL.Name = "TextBoxNozzleOutL"
        Me.TextBoxNozzleOutL.ReadOnly = True
        '
        'PanelHeavyNozzle
        '
        Me.PanelHeavyNozzle.Controls.Add(Me.LabelNozzleOutH)
        Me.PanelHeavyNozzle.Controls.Add(Me.TextBoxNozzleOutH)
        resources.ApplyResources(Me.PanelHeavyNozzle, "PanelHeavyNozzle")
        Me.PanelHeavyNozzle.Name = "PanelHeavyNozzle"
        '
        'LabelNozzleOutH
        '
        resources.ApplyResources(Me.LabelNozzleOutH, "LabelNozzleOutH")
        Me.LabelNozzleOutH.Name = "LabelNozzleOutH"
        '
        'TextBoxNozzleOutH
        '
        resources.ApplyResources(Me.TextBoxNozzleOutH, "TextBoxNozzleOutH")
        Me.TextBoxNozzleOutH.Name = "TextBoxNozzleOutH"
        Me.TextBoxNozzleOutH.ReadOnly = True
        '
        'TabPageMsgs
        '
        Me.TabPageMsgs.Controls.Add(Me.ListViewMsgs)
        resources.ApplyResources(Me.TabPageMsgs, "TabPageMsgs")
        Me.TabPageMsgs.Name = "TabPageMsgs"
        Me.TabPageMsgs.UseVisualStyleBackColor = True
        '
        'ListViewMsgs
        '
        Me.ListViewMsgs.SmallImageList = Me.ImageList1
        resources.ApplyResources(Me.ListViewMsgs, "ListViewMsgs")
        Me.ListViewMsgs.Name = "ListViewMsgs"
        Me.ListViewMsgs.UseCompatibleStateImageBehavior = False
        Me.ListViewMsgs.View = System.Windows.Forms.View.List
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "msg_info.png")
        Me.ImageList1.Images.SetKeyName(1, "msg_warning.png")
        Me.ImageList1.Images.SetKeyName(2, "msg_error.png")
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "sra"
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "sra"
        resources.ApplyResources(Me.SaveFileDialog1, "SaveFileDialog1")
        '
        'SepRate
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "SepRate"
        Me.PanelHeavyNozzle.ResumeLayout(False)
        Me.PanelHeavyNozzle.PerformLayout()
        Me.GroupNozz.ResumeLayout(False)
        Me.GroupNozz.PerformLayout()
        Me.GroupBoxLLH.ResumeLayout(False)
        Me.GroupBoxLLH.PerformLayout()
        Me.GroupBoxLLL.ResumeLayout(False)
        Me.GroupBoxLLL.PerformLayout()
        Me.PanelHeavyNLLTau.ResumeLayout(False)
        Me.PanelHeavyNLLTau.PerformLayout()
        Me.PanelHe.ResumeLayout(False)
        Me.PanelHe.PerformLayout()
        Me.GroupDim.ResumeLayout(False)
        Me.GroupDim.PerformLayout()
        Me.PanelHeavyProps.ResumeLayout(False)
        Me.PanelHeavyProps.PerformLayout()
        Me.GroupLiq.ResumeLayout(False)
        Me.GroupLiq.PerformLayout()
        Me.GroupGas.ResumeLayout(False)
        Me.GroupGas.PerformLayout()
        Me.TabPageMsgs.ResumeLayout(False)
        Me.TabPageLevels.ResumeLayout(False)
        Me.TabPageVessel.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
