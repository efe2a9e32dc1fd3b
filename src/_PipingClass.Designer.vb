<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _PipingClass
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_PipingClass))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxDi = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ListBoxDn = New System.Windows.Forms.ListBox()
        Me.ListBoxRating = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxPat93 = New System.Windows.Forms.TextBox()
        Me.TextBoxPat38 = New System.Windows.Forms.TextBox()
        Me.ComboBoxPat38 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPat93 = New System.Windows.Forms.ComboBox()
        Me.ListBoxSchedule = New System.Windows.Forms.ListBox()
        Me.LabelSch = New System.Windows.Forms.Label()
        Me.TextBoxSch = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxDe = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxt = New System.Windows.Forms.TextBox()
        Me.ComboBoxDi = New System.Windows.Forms.ComboBox()
        Me.ComboBoxDe = New System.Windows.Forms.ComboBox()
        Me.ComboBoxt = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'TextBoxDi
        '
        resources.ApplyResources(Me.TextBoxDi, "TextBoxDi")
        Me.TextBoxDi.Name = "TextBoxDi"
        Me.TextBoxDi.ReadOnly = True
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ListBoxDn
        '
        Me.ListBoxDn.FormattingEnabled = True
        resources.ApplyResources(Me.ListBoxDn, "ListBoxDn")
        Me.ListBoxDn.Name = "ListBoxDn"
        '
        'ListBoxRating
        '
        Me.ListBoxRating.FormattingEnabled = True
        resources.ApplyResources(Me.ListBoxRating, "ListBoxRating")
        Me.ListBoxRating.Name = "ListBoxRating"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'TextBoxPat93
        '
        resources.ApplyResources(Me.TextBoxPat93, "TextBoxPat93")
        Me.TextBoxPat93.Name = "TextBoxPat93"
        Me.TextBoxPat93.ReadOnly = True
        '
        'TextBoxPat38
        '
        resources.ApplyResources(Me.TextBoxPat38, "TextBoxPat38")
        Me.TextBoxPat38.Name = "TextBoxPat38"
        Me.TextBoxPat38.ReadOnly = True
        '
        'ComboBoxPat38
        '
        Me.ComboBoxPat38.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPat38.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxPat38, "ComboBoxPat38")
        Me.ComboBoxPat38.Name = "ComboBoxPat38"
        '
        'ComboBoxPat93
        '
        Me.ComboBoxPat93.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPat93.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxPat93, "ComboBoxPat93")
        Me.ComboBoxPat93.Name = "ComboBoxPat93"
        '
        'ListBoxSchedule
        '
        Me.ListBoxSchedule.FormattingEnabled = True
        resources.ApplyResources(Me.ListBoxSchedule, "ListBoxSchedule")
        Me.ListBoxSchedule.Name = "ListBoxSchedule"
        '
        'LabelSch
        '
        resources.ApplyResources(Me.LabelSch, "LabelSch")
        Me.LabelSch.Name = "LabelSch"
        '
        'TextBoxSch
        '
        resources.ApplyResources(Me.TextBoxSch, "TextBoxSch")
        Me.TextBoxSch.Name = "TextBoxSch"
        Me.TextBoxSch.ReadOnly = True
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'TextBoxDe
        '
        resources.ApplyResources(Me.TextBoxDe, "TextBoxDe")
        Me.TextBoxDe.Name = "TextBoxDe"
        Me.TextBoxDe.ReadOnly = True
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'TextBoxt
        '
        resources.ApplyResources(Me.TextBoxt, "TextBoxt")
        Me.TextBoxt.Name = "TextBoxt"
        Me.TextBoxt.ReadOnly = True
        '
        'ComboBoxDi
        '
        Me.ComboBoxDi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDi.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxDi, "ComboBoxDi")
        Me.ComboBoxDi.Name = "ComboBoxDi"
        '
        'ComboBoxDe
        '
        Me.ComboBoxDe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDe.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxDe, "ComboBoxDe")
        Me.ComboBoxDe.Name = "ComboBoxDe"
        '
        'ComboBoxt
        '
        Me.ComboBoxt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxt.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxt, "ComboBoxt")
        Me.ComboBoxt.Name = "ComboBoxt"
        '
        '_PipingClass
        '
        Me.AcceptButton = Me.Button1
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.ListBoxSchedule)
        Me.Controls.Add(Me.ComboBoxt)
        Me.Controls.Add(Me.ComboBoxDe)
        Me.Controls.Add(Me.ComboBoxDi)
        Me.Controls.Add(Me.ComboBoxPat93)
        Me.Controls.Add(Me.ComboBoxPat38)
        Me.Controls.Add(Me.TextBoxPat38)
        Me.Controls.Add(Me.TextBoxPat93)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListBoxRating)
        Me.Controls.Add(Me.ListBoxDn)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBoxSch)
        Me.Controls.Add(Me.LabelSch)
        Me.Controls.Add(Me.TextBoxt)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextBoxDe)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBoxDi)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "_PipingClass"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDi As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ListBoxDn As System.Windows.Forms.ListBox
    Friend WithEvents ListBoxRating As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPat93 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPat38 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxPat38 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPat93 As System.Windows.Forms.ComboBox
    Friend WithEvents ListBoxSchedule As System.Windows.Forms.ListBox
    Friend WithEvents LabelSch As System.Windows.Forms.Label
    Friend WithEvents TextBoxSch As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDe As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxt As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxDi As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxDe As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxt As System.Windows.Forms.ComboBox
End Class
