<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CompPower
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CompPower))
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
        Me.LabelQg = New System.Windows.Forms.Label()
        Me.TextBoxQg = New System.Windows.Forms.TextBox()
        Me.ComboBoxQg = New System.Windows.Forms.ComboBox()
        Me.LabelSG = New System.Windows.Forms.Label()
        Me.TextBoxSG = New System.Windows.Forms.TextBox()
        Me.LabelPs = New System.Windows.Forms.Label()
        Me.TextBoxPs = New System.Windows.Forms.TextBox()
        Me.ComboBoxPs = New System.Windows.Forms.ComboBox()
        Me.LabelTs = New System.Windows.Forms.Label()
        Me.TextBoxTs = New System.Windows.Forms.TextBox()
        Me.ComboBoxTs = New System.Windows.Forms.ComboBox()
        Me.LabelPd = New System.Windows.Forms.Label()
        Me.TextBoxPd = New System.Windows.Forms.TextBox()
        Me.ComboBoxPd = New System.Windows.Forms.ComboBox()
        Me.LabelCpCv = New System.Windows.Forms.Label()
        Me.TextBoxCpCv = New System.Windows.Forms.TextBox()
        Me.LabelEff = New System.Windows.Forms.Label()
        Me.TextBoxEff = New System.Windows.Forms.TextBox()
        Me.LabelTis = New System.Windows.Forms.Label()
        Me.TextBoxTis = New System.Windows.Forms.TextBox()
        Me.ComboBoxTis = New System.Windows.Forms.ComboBox()
        Me.LabelDPis = New System.Windows.Forms.Label()
        Me.TextBoxDPis = New System.Windows.Forms.TextBox()
        Me.ComboBoxDPis = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ButtonCalc = New System.Windows.Forms.Button()
        Me.LabelN = New System.Windows.Forms.Label()
        Me.TextBoxN = New System.Windows.Forms.TextBox()
        Me.LabelR = New System.Windows.Forms.Label()
        Me.TextBoxR = New System.Windows.Forms.TextBox()
        Me.LabelPower = New System.Windows.Forms.Label()
        Me.TextBoxPower = New System.Windows.Forms.TextBox()
        Me.ComboBoxPower = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ListViewMsgs = New System.Windows.Forms.ListView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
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
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LabelQg)
        Me.GroupBox1.Controls.Add(Me.TextBoxQg)
        Me.GroupBox1.Controls.Add(Me.ComboBoxQg)
        Me.GroupBox1.Controls.Add(Me.LabelSG)
        Me.GroupBox1.Controls.Add(Me.TextBoxSG)
        Me.GroupBox1.Controls.Add(Me.LabelPs)
        Me.GroupBox1.Controls.Add(Me.TextBoxPs)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPs)
        Me.GroupBox1.Controls.Add(Me.LabelTs)
        Me.GroupBox1.Controls.Add(Me.TextBoxTs)
        Me.GroupBox1.Controls.Add(Me.ComboBoxTs)
        Me.GroupBox1.Controls.Add(Me.LabelPd)
        Me.GroupBox1.Controls.Add(Me.TextBoxPd)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPd)
        Me.GroupBox1.Controls.Add(Me.LabelCpCv)
        Me.GroupBox1.Controls.Add(Me.TextBoxCpCv)
        Me.GroupBox1.Controls.Add(Me.LabelEff)
        Me.GroupBox1.Controls.Add(Me.TextBoxEff)
        Me.GroupBox1.Controls.Add(Me.LabelTis)
        Me.GroupBox1.Controls.Add(Me.TextBoxTis)
        Me.GroupBox1.Controls.Add(Me.ComboBoxTis)
        Me.GroupBox1.Controls.Add(Me.LabelDPis)
        Me.GroupBox1.Controls.Add(Me.TextBoxDPis)
        Me.GroupBox1.Controls.Add(Me.ComboBoxDPis)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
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
        'LabelPs
        '
        resources.ApplyResources(Me.LabelPs, "LabelPs")
        Me.LabelPs.Name = "LabelPs"
        '
        'TextBoxPs
        '
        resources.ApplyResources(Me.TextBoxPs, "TextBoxPs")
        Me.TextBoxPs.Name = "TextBoxPs"
        '
        'ComboBoxPs
        '
        Me.ComboBoxPs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPs.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxPs, "ComboBoxPs")
        Me.ComboBoxPs.Name = "ComboBoxPs"
        '
        'LabelTs
        '
        resources.ApplyResources(Me.LabelTs, "LabelTs")
        Me.LabelTs.Name = "LabelTs"
        '
        'TextBoxTs
        '
        resources.ApplyResources(Me.TextBoxTs, "TextBoxTs")
        Me.TextBoxTs.Name = "TextBoxTs"
        '
        'ComboBoxTs
        '
        Me.ComboBoxTs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTs.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxTs, "ComboBoxTs")
        Me.ComboBoxTs.Name = "ComboBoxTs"
        '
        'LabelPd
        '
        resources.ApplyResources(Me.LabelPd, "LabelPd")
        Me.LabelPd.Name = "LabelPd"
        '
        'TextBoxPd
        '
        resources.ApplyResources(Me.TextBoxPd, "TextBoxPd")
        Me.TextBoxPd.Name = "TextBoxPd"
        '
        'ComboBoxPd
        '
        Me.ComboBoxPd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPd.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxPd, "ComboBoxPd")
        Me.ComboBoxPd.Name = "ComboBoxPd"
        '
        'LabelCpCv
        '
        resources.ApplyResources(Me.LabelCpCv, "LabelCpCv")
        Me.LabelCpCv.Name = "LabelCpCv"
        '
        'TextBoxCpCv
        '
        resources.ApplyResources(Me.TextBoxCpCv, "TextBoxCpCv")
        Me.TextBoxCpCv.Name = "TextBoxCpCv"
        '
        'LabelEff
        '
        resources.ApplyResources(Me.LabelEff, "LabelEff")
        Me.LabelEff.Name = "LabelEff"
        '
        'TextBoxEff
        '
        resources.ApplyResources(Me.TextBoxEff, "TextBoxEff")
        Me.TextBoxEff.Name = "TextBoxEff"
        '
        'LabelTis
        '
        resources.ApplyResources(Me.LabelTis, "LabelTis")
        Me.LabelTis.Name = "LabelTis"
        '
        'TextBoxTis
        '
        resources.ApplyResources(Me.TextBoxTis, "TextBoxTis")
        Me.TextBoxTis.Name = "TextBoxTis"
        '
        'ComboBoxTis
        '
        Me.ComboBoxTis.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTis.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxTis, "ComboBoxTis")
        Me.ComboBoxTis.Name = "ComboBoxTis"
        '
        'LabelDPis
        '
        resources.ApplyResources(Me.LabelDPis, "LabelDPis")
        Me.LabelDPis.Name = "LabelDPis"
        '
        'TextBoxDPis
        '
        resources.ApplyResources(Me.TextBoxDPis, "TextBoxDPis")
        Me.TextBoxDPis.Name = "TextBoxDPis"
        '
        'ComboBoxDPis
        '
        Me.ComboBoxDPis.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDPis.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxDPis, "ComboBoxDPis")
        Me.ComboBoxDPis.Name = "ComboBoxDPis"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ButtonCalc)
        Me.GroupBox2.Controls.Add(Me.LabelN)
        Me.GroupBox2.Controls.Add(Me.TextBoxN)
        Me.GroupBox2.Controls.Add(Me.LabelR)
        Me.GroupBox2.Controls.Add(Me.TextBoxR)
        Me.GroupBox2.Controls.Add(Me.LabelPower)
        Me.GroupBox2.Controls.Add(Me.TextBoxPower)
        Me.GroupBox2.Controls.Add(Me.ComboBoxPower)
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
        'LabelN
        '
        resources.ApplyResources(Me.LabelN, "LabelN")
        Me.LabelN.Name = "LabelN"
        '
        'TextBoxN
        '
        resources.ApplyResources(Me.TextBoxN, "TextBoxN")
        Me.TextBoxN.Name = "TextBoxN"
        Me.TextBoxN.ReadOnly = True
        '
        'LabelR
        '
        resources.ApplyResources(Me.LabelR, "LabelR")
        Me.LabelR.Name = "LabelR"
        '
        'TextBoxR
        '
        resources.ApplyResources(Me.TextBoxR, "TextBoxR")
        Me.TextBoxR.Name = "TextBoxR"
        Me.TextBoxR.ReadOnly = True
        '
        'LabelPower
        '
        resources.ApplyResources(Me.LabelPower, "LabelPower")
        Me.LabelPower.Name = "LabelPower"
        '
        'TextBoxPower
        '
        resources.ApplyResources(Me.TextBoxPower, "TextBoxPower")
        Me.TextBoxPower.Name = "TextBoxPower"
        Me.TextBoxPower.ReadOnly = True
        '
        'ComboBoxPower
        '
        Me.ComboBoxPower.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPower.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxPower, "ComboBoxPower")
        Me.ComboBoxPower.Name = "ComboBoxPower"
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
        Me.ListViewMsgs.Name = "ListViewMsgs"
        Me.ListViewMsgs.MultiSelect = False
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
        Me.OpenFileDialog1.DefaultExt = "cpo"
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "cpo"
        resources.ApplyResources(Me.SaveFileDialog1, "SaveFileDialog1")
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "Belvitia - CompPower"
        '
        'CompPower
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CompPower"
        Me.ShowIcon = False
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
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
    Friend WithEvents LabelQg As System.Windows.Forms.Label
    Friend WithEvents TextBoxQg As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxQg As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSG As System.Windows.Forms.Label
    Friend WithEvents TextBoxSG As System.Windows.Forms.TextBox
    Friend WithEvents LabelPs As System.Windows.Forms.Label
    Friend WithEvents TextBoxPs As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxPs As System.Windows.Forms.ComboBox
    Friend WithEvents LabelTs As System.Windows.Forms.Label
    Friend WithEvents TextBoxTs As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxTs As System.Windows.Forms.ComboBox
    Friend WithEvents LabelPd As System.Windows.Forms.Label
    Friend WithEvents TextBoxPd As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxPd As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCpCv As System.Windows.Forms.Label
    Friend WithEvents TextBoxCpCv As System.Windows.Forms.TextBox
    Friend WithEvents LabelEff As System.Windows.Forms.Label
    Friend WithEvents TextBoxEff As System.Windows.Forms.TextBox
    Friend WithEvents LabelTis As System.Windows.Forms.Label
    Friend WithEvents TextBoxTis As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxTis As System.Windows.Forms.ComboBox
    Friend WithEvents LabelDPis As System.Windows.Forms.Label
    Friend WithEvents TextBoxDPis As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxDPis As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonCalc As System.Windows.Forms.Button
    Friend WithEvents LabelN As System.Windows.Forms.Label
    Friend WithEvents TextBoxN As System.Windows.Forms.TextBox
    Friend WithEvents LabelR As System.Windows.Forms.Label
    Friend WithEvents TextBoxR As System.Windows.Forms.TextBox
    Friend WithEvents LabelPower As System.Windows.Forms.Label
    Friend WithEvents TextBoxPower As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxPower As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ListViewMsgs As System.Windows.Forms.ListView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
End Class
