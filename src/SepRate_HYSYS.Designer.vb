<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SepRate_HYSYS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SepRate_HYSYS))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBoxRed = New System.Windows.Forms.PictureBox()
        Me.PictureBoxYellow = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBoxGreen = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ListBoxCases = New System.Windows.Forms.ListBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ListBoxSheets = New System.Windows.Forms.ListBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ListBoxStreams = New System.Windows.Forms.ListBox()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBoxRed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxYellow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBoxRed)
        Me.GroupBox1.Controls.Add(Me.PictureBoxYellow)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.PictureBoxGreen)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'PictureBoxRed
        '
        resources.ApplyResources(Me.PictureBoxRed, "PictureBoxRed")
        Me.PictureBoxRed.Name = "PictureBoxRed"
        Me.PictureBoxRed.TabStop = False
        '
        'PictureBoxYellow
        '
        resources.ApplyResources(Me.PictureBoxYellow, "PictureBoxYellow")
        Me.PictureBoxYellow.Name = "PictureBoxYellow"
        Me.PictureBoxYellow.TabStop = False
        '
        'Label1
        '
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'PictureBoxGreen
        '
        resources.ApplyResources(Me.PictureBoxGreen, "PictureBoxGreen")
        Me.PictureBoxGreen.Name = "PictureBoxGreen"
        Me.PictureBoxGreen.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ListBoxCases)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'ListBoxCases
        '
        Me.ListBoxCases.FormattingEnabled = True
        resources.ApplyResources(Me.ListBoxCases, "ListBoxCases")
        Me.ListBoxCases.Name = "ListBoxCases"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ListBoxSheets)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'ListBoxSheets
        '
        Me.ListBoxSheets.FormattingEnabled = True
        resources.ApplyResources(Me.ListBoxSheets, "ListBoxSheets")
        Me.ListBoxSheets.Name = "ListBoxSheets"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ListBoxStreams)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'ListBoxStreams
        '
        Me.ListBoxStreams.FormattingEnabled = True
        resources.ApplyResources(Me.ListBoxStreams, "ListBoxStreams")
        Me.ListBoxStreams.Name = "ListBoxStreams"
        '
        'ButtonOK
        '
        resources.ApplyResources(Me.ButtonOK, "ButtonOK")
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'SepRate_HYSYS
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SepRate_HYSYS"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBoxRed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxYellow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxGreen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBoxCases As System.Windows.Forms.ListBox
    Friend WithEvents ListBoxSheets As System.Windows.Forms.ListBox
    Friend WithEvents ListBoxStreams As System.Windows.Forms.ListBox
    Friend WithEvents PictureBoxRed As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxGreen As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxYellow As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
End Class
