''' <summary>
''' Shows a modal list of ten material codes, each paired with a fixed numeric value in a second
''' column and filled when the form loads; the button closes the form.
''' </summary>
Public Class _Mat_Piping
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Close ends ShowDialog and hands control back to the caller.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closing a modal form does not dispose it, so Load runs once per instance and the rows are
    ''' added only once.
    ''' </summary>
    Private Sub _Mat_Piping_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ListView1.Items.Add(CodeStrings.GetCodeS())
        ' Count - 1 always points at the row just added, so rows can be inserted or reordered
        ' without renumbering; after the first Add, Count is 1 and the value 0.0457 goes into
        ' index 0 as its second column.
        Me.ListView1.Items.Item(Me.ListView1.Items.Count - 1).SubItems.Add(0.0457)
        Me.ListView1.Items.Add(CodeStrings.GetCodeSc())
        Me.ListView1.Items.Item(Me.ListView1.Items.Count - 1).SubItems.Add(0.5)
        Me.ListView1.Items.Add(CodeStrings.GetCodeSr())
        Me.ListView1.Items.Item(Me.ListView1.Items.Count - 1).SubItems.Add(9.14)
        Me.ListView1.Items.Add(CodeStrings.GetCodeD())
        Me.ListView1.Items.Item(Me.ListView1.Items.Count - 1).SubItems.Add(0.00152)
        Me.ListView1.Items.Add(CodeStrings.GetCodeIc())
        Me.ListView1.Items.Item(Me.ListView1.Items.Count - 1).SubItems.Add(0.259)
        Me.ListView1.Items.Add(CodeStrings.GetCodeIca())
        Me.ListView1.Items.Item(Me.ListView1.Items.Count - 1).SubItems.Add(0.122)
        Me.ListView1.Items.Add(CodeStrings.GetCodeIg())
        Me.ListView1.Items.Item(Me.ListView1.Items.Count - 1).SubItems.Add(0.152)
        Me.ListView1.Items.Add(CodeStrings.GetCodeC())
        Me.ListView1.Items.Item(Me.ListView1.Items.Count - 1).SubItems.Add(3.05)
        Me.ListView1.Items.Add(CodeStrings.GetCodeWs())
        Me.ListView1.Items.Item(Me.ListView1.Items.Count - 1).SubItems.Add(0.914)
        Me.ListView1.Items.Add(CodeStrings.GetCodeGre())
        ' The tenth and final row.
        Me.ListView1.Items.Item(Me.ListView1.Items.Count - 1).SubItems.Add(0.00533)
    End Sub
End Class
