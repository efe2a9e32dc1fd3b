''' <summary>
''' Fills a list with twelve plate grades when the form loads, each row holding the grade name, a
''' two-letter group code and a whole number, and closes the form on a button click or on a
''' double-click in the list.
''' </summary>
Public Class _Mat_Plates

    ''' <summary>
    ''' Each row is added first with its name as the item text, and the next two SubItems.Add calls
    ''' attach the group code and the number as further columns, so the order here is the order
    ''' shown.
    ''' </summary>
    Private Sub _Mat_Plates_Load(sender As Object, e As EventArgs) Handles Me.Load
        ListView1.Items.Add("SA-515 Gr.60")
        ' Items(Items.Count - 1) is the item added on the line before, so each pair of
        ' SubItems.Add calls must follow its own Items.Add before the next row starts.
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("CS")
        ' The number is passed as an Integer but kept as the subitem's text, so reading it back
        ' gives a string such as 17100.
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(17100)
        ListView1.Items.Add("SA-515 Gr.65")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("CS")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(18600)
        ListView1.Items.Add("SA-515 Gr.70")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("CS")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(20000)

        ListView1.Items.Add("SA-516 Gr.55")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("CS")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(15700)
        ListView1.Items.Add("SA-516 Gr.60")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("CS")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(17100)
        ListView1.Items.Add("SA-516 Gr.65")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("CS")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(18600)
        ListView1.Items.Add("SA-516 Gr.70")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("CS")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(20000)

        ListView1.Items.Add("SA-240 Gr.304")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("SS")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(16700)
        ListView1.Items.Add("SA-240 Gr.304L")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("SS")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(14300)
        ListView1.Items.Add("SA-240 Gr.304H")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("SS")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(16700)
        ListView1.Items.Add("SA-240 Gr.316")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("SS")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(17300)
        ListView1.Items.Add("SA-240 Gr.316L")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("SS")
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(14200)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick
        ' A double-click closes the form the same way Button1 does.
        Me.Close()
    End Sub
End Class
