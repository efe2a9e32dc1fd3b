<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _TitleBlockManager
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_TitleBlockManager))
        Me.LabelClient = New System.Windows.Forms.Label()
        Me.TextBoxCliente = New System.Windows.Forms.TextBox()
        Me.LabelLoc = New System.Windows.Forms.Label()
        Me.TextBoxUbicacion = New System.Windows.Forms.TextBox()
        Me.LabelProj = New System.Windows.Forms.Label()
        Me.TextBoxProyecto = New System.Windows.Forms.TextBox()
        Me.LabelDate = New System.Windows.Forms.Label()
        Me.TextBoxFecha = New System.Windows.Forms.TextBox()
        Me.LabelAuthor = New System.Windows.Forms.Label()
        Me.TextBoxAutor = New System.Windows.Forms.TextBox()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LabelTag = New System.Windows.Forms.Label()
        Me.TextBoxTag = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'LabelClient
        '
        resources.ApplyResources(Me.LabelClient, "LabelClient")
        Me.LabelClient.Name = "LabelClient"
        '
        'TextBoxCliente
        '
        resources.ApplyResources(Me.TextBoxCliente, "TextBoxCliente")
        Me.TextBoxCliente.Name = "TextBoxCliente"
        '
        'LabelLoc
        '
        resources.ApplyResources(Me.LabelLoc, "LabelLoc")
        Me.LabelLoc.Name = "LabelLoc"
        '
        'TextBoxUbicacion
        '
        resources.ApplyResources(Me.TextBoxUbicacion, "TextBoxUbicacion")
        Me.TextBoxUbicacion.Name = "TextBoxUbicacion"
        '
        'LabelProj
        '
        resources.ApplyResources(Me.LabelProj, "LabelProj")
        Me.LabelProj.Name = "LabelProj"
        '
        'TextBoxProyecto
        '
        resources.ApplyResources(Me.TextBoxProyecto, "TextBoxProyecto")
        Me.TextBoxProyecto.Name = "TextBoxProyecto"
        '
        'LabelDate
        '
        resources.ApplyResources(Me.LabelDate, "LabelDate")
        Me.LabelDate.Name = "LabelDate"
        '
        'TextBoxFecha
        '
        resources.ApplyResources(Me.TextBoxFecha, "TextBoxFecha")
        Me.TextBoxFecha.Name = "TextBoxFecha"
        '
        'LabelAuthor
        '
        resources.ApplyResources(Me.LabelAuthor, "LabelAuthor")
        Me.LabelAuthor.Name = "LabelAuthor"
        '
        'TextBoxAutor
        '
        resources.ApplyResources(Me.TextBoxAutor, "TextBoxAutor")
        Me.TextBoxAutor.Name = "TextBoxAutor"
        '
        'ButtonOK
        '
        resources.ApplyResources(Me.ButtonOK, "ButtonOK")
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label7.Name = "Label7"
        '
        'LabelTag
        '
        resources.ApplyResources(Me.LabelTag, "LabelTag")
        Me.LabelTag.Name = "LabelTag"
        '
        'TextBoxTag
        '
        resources.ApplyResources(Me.TextBoxTag, "TextBoxTag")
        Me.TextBoxTag.Name = "TextBoxTag"
        '
        '_TitleBlockManager
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.TextBoxTag)
        Me.Controls.Add(Me.LabelTag)
        Me.Controls.Add(Me.TextBoxProyecto)
        Me.Controls.Add(Me.LabelProj)
        Me.Controls.Add(Me.TextBoxUbicacion)
        Me.Controls.Add(Me.LabelLoc)
        Me.Controls.Add(Me.TextBoxAutor)
        Me.Controls.Add(Me.LabelAuthor)
        Me.Controls.Add(Me.TextBoxFecha)
        Me.Controls.Add(Me.LabelDate)
        Me.Controls.Add(Me.TextBoxCliente)
        Me.Controls.Add(Me.LabelClient)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "_TitleBlockManager"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelClient As System.Windows.Forms.Label
    Friend WithEvents TextBoxCliente As System.Windows.Forms.TextBox
    Friend WithEvents LabelLoc As System.Windows.Forms.Label
    Friend WithEvents TextBoxUbicacion As System.Windows.Forms.TextBox
    Friend WithEvents LabelProj As System.Windows.Forms.Label
    Friend WithEvents TextBoxProyecto As System.Windows.Forms.TextBox
    Friend WithEvents LabelDate As System.Windows.Forms.Label
    Friend WithEvents TextBoxFecha As System.Windows.Forms.TextBox
    Friend WithEvents LabelAuthor As System.Windows.Forms.Label
    Friend WithEvents TextBoxAutor As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LabelTag As System.Windows.Forms.Label
    Friend WithEvents TextBoxTag As System.Windows.Forms.TextBox
End Class
