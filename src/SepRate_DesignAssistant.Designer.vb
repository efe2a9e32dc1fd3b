<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SepRate_DesignAssistant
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SepRate_DesignAssistant))
        Me.ListViewMsgs = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxQg = New System.Windows.Forms.TextBox()
        Me.ComboBoxQg = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxQl = New System.Windows.Forms.TextBox()
        Me.ComboBoxQl = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxQh = New System.Windows.Forms.TextBox()
        Me.ComboBoxQh = New System.Windows.Forms.ComboBox()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.PanelHeavy = New System.Windows.Forms.Panel()
        Me.PanelHeavy.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListViewMsgs
        '
        Me.ListViewMsgs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.ListViewMsgs.FullRowSelect = True
        resources.ApplyResources(Me.ListViewMsgs, "ListViewMsgs")
        Me.ListViewMsgs.MultiSelect = False
        Me.ListViewMsgs.Name = "ListViewMsgs"
        Me.ListViewMsgs.UseCompatibleStateImageBehavior = False
        Me.ListViewMsgs.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        resources.ApplyResources(Me.ColumnHeader1, "ColumnHeader1")
        '
        'ColumnHeader2
        '
        resources.ApplyResources(Me.ColumnHeader2, "ColumnHeader2")
        '
        'ColumnHeader3
        '
        resources.ApplyResources(Me.ColumnHeader3, "ColumnHeader3")
        '
        'ColumnHeader4
        '
        resources.ApplyResources(Me.ColumnHeader4, "ColumnHeader4")
        '
        'ColumnHeader5
        '
        resources.ApplyResources(Me.ColumnHeader5, "ColumnHeader5")
        '
        'ColumnHeader6
        '
        resources.ApplyResources(Me.ColumnHeader6, "ColumnHeader6")
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "msg_info.png")
        Me.ImageList1.Images.SetKeyName(1, "msg_warning.png")
        Me.ImageList1.Images.SetKeyName(2, "msg_error.png")
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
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
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'TextBoxQl
        '
        resources.ApplyResources(Me.TextBoxQl, "TextBoxQl")
        Me.TextBoxQl.Name = "TextBoxQl"
        '
        'ComboBoxQl
        '
        Me.ComboBoxQl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxQl.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxQl, "ComboBoxQl")
        Me.ComboBoxQl.Name = "ComboBoxQl"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'TextBoxQh
        '
        resources.ApplyResources(Me.TextBoxQh, "TextBoxQh")
        Me.TextBoxQh.Name = "TextBoxQh"
        '
        'ComboBoxQh
        '
        Me.ComboBoxQh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxQh.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxQh, "ComboBoxQh")
        Me.ComboBoxQh.Name = "ComboBoxQh"
        '
        'ButtonOK
        '
        resources.ApplyResources(Me.ButtonOK, "ButtonOK")
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'PanelHeavy
        '
        Me.PanelHeavy.Controls.Add(Me.ComboBoxQh)
        Me.PanelHeavy.Controls.Add(Me.TextBoxQh)
        Me.PanelHeavy.Controls.Add(Me.Label3)
        resources.ApplyResources(Me.PanelHeavy, "PanelHeavy")
        Me.PanelHeavy.Name = "PanelHeavy"
        '
        'SepRate_DesignAssistant
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelHeavy)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ComboBoxQl)
        Me.Controls.Add(Me.ComboBoxQg)
        Me.Controls.Add(Me.TextBoxQl)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxQg)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ListViewMsgs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SepRate_DesignAssistant"
        Me.ShowInTaskbar = False
        Me.PanelHeavy.ResumeLayout(False)
        Me.PanelHeavy.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListViewMsgs As System.Windows.Forms.ListView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxQg As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxQg As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxQl As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxQl As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxQh As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxQh As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents PanelHeavy As System.Windows.Forms.Panel
End Class
