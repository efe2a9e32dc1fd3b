''' <summary>
''' Interpolates linearly on the line through two points typed as X1,Y1 and X2,Y2. Whichever of
''' TextBoxX or TextBoxY is editable is the input, and the other box receives the matching
''' coordinate. Every text box's TextChanged handler runs the same calculation, so editing either
''' point or the input refreshes the output. The picture-box clicks swap which box is the input by
''' flipping the two ReadOnly flags, and slope and intercept are shared fields rewritten on each
''' full recalculation.
''' </summary>
Public Class Interpolator


    Dim double_x1 As Double
    Dim double_y1 As Double
    Dim double_x2 As Double
    Dim double_y2 As Double
    Dim double_xq As Double
    Dim double_yq As Double
    ''' <summary>
    ''' Each handler recomputes slope and intercept from the box texts before using them, so no
    ''' handler relies on a value left behind by another.
    ''' </summary>
    Dim slope As Double
    Dim intercept As Double

    ''' <summary>
    ''' As a child of an MDI MainForm the window lives inside the parent, so it is kept off the
    ''' taskbar; otherwise it stands alone and shows there.
    ''' </summary>
    Private Sub Interpolator_Load(sender As Object, e As EventArgs) Handles Me.Load
        If My.Forms.MainForm.IsMdiContainer Then
            Me.MdiParent = My.Forms.MainForm
            Me.ShowInTaskbar = False
        Else
            Me.ShowInTaskbar = True
        End If
    End Sub

    ''' <summary>
    ''' Swaps the direction. With Y read-only (X is the input), Y becomes the input and the arrow
    ''' hides; otherwise X becomes the input again and the arrow shows. Only the flags and the arrow
    ''' change, so the output keeps its text until the next edit.
    ''' </summary>
    Private Sub PictureBoxRight_Click(sender As Object, e As EventArgs) Handles PictureBoxRight.Click
        If TextBoxY.ReadOnly Then
            TextBoxX.ReadOnly = True
            TextBoxY.ReadOnly = False
            PictureBoxRight.Visible = False
        Else
            TextBoxX.ReadOnly = False
            TextBoxY.ReadOnly = True
            PictureBoxRight.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Runs the same toggle as PictureBoxRight_Click, so either picture box flips the direction.
    ''' </summary>
    Private Sub PictureBoxIzq_Click(sender As Object, e As EventArgs) Handles PictureBoxIzq.Click
        If TextBoxY.ReadOnly Then
            TextBoxX.ReadOnly = True
            TextBoxY.ReadOnly = False
            PictureBoxRight.Visible = False
        Else
            TextBoxX.ReadOnly = False
            TextBoxY.ReadOnly = True
            PictureBoxRight.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' The four point handlers and the two input-box handlers below all share this exact body.
    ''' </summary>
    Private Sub TextBoxX1_TextChanged(sender As Object, e As EventArgs) Handles TextBoxX1.TextChanged
        ' Proceeds only when all four point boxes hold numbers, so the CDbl calls below only see
        ' text that IsNumeric accepted. A half-typed point leaves the output unchanged.
        If Not (Not IsNumeric(TextBoxX1.Text) Or Not IsNumeric(TextBoxY1.Text) Or Not IsNumeric(TextBoxX2.Text) Or Not IsNumeric(TextBoxY2.Text)) Then
            ' An empty or non-numeric input clears the output rather than leaving a stale result.
            If (Not TextBoxX.ReadOnly) And (Not IsNumeric(TextBoxX.Text)) Then
                TextBoxY.Text = ""
                Exit Sub
            End If
            If (Not TextBoxY.ReadOnly) And (Not IsNumeric(TextBoxY.Text)) Then
                TextBoxX.Text = ""
                Exit Sub
            End If
            ' Uses the two-point form. With points (1,2) and (3,6), slope = (6-2)/(3-1) = 2 and
            ' intercept = 2 - 1*2 = 0. If X1 equals X2, the Double division gives Infinity or NaN
            ' instead of an exception, and that text reaches the output.
            slope = (CDbl(TextBoxY2.Text) - CDbl(TextBoxY1.Text)) / (CDbl(TextBoxX2.Text) - CDbl(TextBoxX1.Text))
            intercept = CDbl(TextBoxY1.Text) - CDbl(TextBoxX1.Text) * slope
            ' The forward case maps x to y: on the example line, X = 5 gives Y = 10. The inverse
            ' solves x = (y - intercept)/slope, so Y = 10 gives X = 5; a zero slope yields
            ' Infinity or NaN there.
            If Not TextBoxX.ReadOnly Then
                ' Writing the output raises that box's TextChanged, which re-enters this
                ' calculation with the same inputs.
                TextBoxY.Text = CStr(slope * CDbl(TextBoxX.Text) + intercept)
            Else
                TextBoxX.Text = CStr((CDbl(TextBoxY.Text) - intercept) / slope)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the same recalculation when X2 changes.
    ''' </summary>
    Private Sub TextBoxX2_TextChanged(sender As Object, e As EventArgs) Handles TextBoxX2.TextChanged
        If Not (Not IsNumeric(TextBoxX1.Text) Or Not IsNumeric(TextBoxY1.Text) Or Not IsNumeric(TextBoxX2.Text) Or Not IsNumeric(TextBoxY2.Text)) Then
            If (Not TextBoxX.ReadOnly) And (Not IsNumeric(TextBoxX.Text)) Then
                TextBoxY.Text = ""
                Exit Sub
            End If
            If (Not TextBoxY.ReadOnly) And (Not IsNumeric(TextBoxY.Text)) Then
                TextBoxX.Text = ""
                Exit Sub
            End If
            slope = (CDbl(TextBoxY2.Text) - CDbl(TextBoxY1.Text)) / (CDbl(TextBoxX2.Text) - CDbl(TextBoxX1.Text))
            intercept = CDbl(TextBoxY1.Text) - CDbl(TextBoxX1.Text) * slope
            If Not TextBoxX.ReadOnly Then
                TextBoxY.Text = CStr(slope * CDbl(TextBoxX.Text) + intercept)
            Else
                TextBoxX.Text = CStr((CDbl(TextBoxY.Text) - intercept) / slope)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the same recalculation when Y1 changes.
    ''' </summary>
    Private Sub TextBoxY1_TextChanged(sender As Object, e As EventArgs) Handles TextBoxY1.TextChanged
        If Not (Not IsNumeric(TextBoxX1.Text) Or Not IsNumeric(TextBoxY1.Text) Or Not IsNumeric(TextBoxX2.Text) Or Not IsNumeric(TextBoxY2.Text)) Then
            If (Not TextBoxX.ReadOnly) And (Not IsNumeric(TextBoxX.Text)) Then
                TextBoxY.Text = ""
                Exit Sub
            End If
            If (Not TextBoxY.ReadOnly) And (Not IsNumeric(TextBoxY.Text)) Then
                TextBoxX.Text = ""
                Exit Sub
            End If
            slope = (CDbl(TextBoxY2.Text) - CDbl(TextBoxY1.Text)) / (CDbl(TextBoxX2.Text) - CDbl(TextBoxX1.Text))
            intercept = CDbl(TextBoxY1.Text) - CDbl(TextBoxX1.Text) * slope
            If Not TextBoxX.ReadOnly Then
                TextBoxY.Text = CStr(slope * CDbl(TextBoxX.Text) + intercept)
            Else
                TextBoxX.Text = CStr((CDbl(TextBoxY.Text) - intercept) / slope)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the same recalculation when Y2 changes.
    ''' </summary>
    Private Sub TextBoxY2_TextChanged(sender As Object, e As EventArgs) Handles TextBoxY2.TextChanged
        If Not (Not IsNumeric(TextBoxX1.Text) Or Not IsNumeric(TextBoxY1.Text) Or Not IsNumeric(TextBoxX2.Text) Or Not IsNumeric(TextBoxY2.Text)) Then
            If (Not TextBoxX.ReadOnly) And (Not IsNumeric(TextBoxX.Text)) Then
                TextBoxY.Text = ""
                Exit Sub
            End If
            If (Not TextBoxY.ReadOnly) And (Not IsNumeric(TextBoxY.Text)) Then
                TextBoxX.Text = ""
                Exit Sub
            End If
            slope = (CDbl(TextBoxY2.Text) - CDbl(TextBoxY1.Text)) / (CDbl(TextBoxX2.Text) - CDbl(TextBoxX1.Text))
            intercept = CDbl(TextBoxY1.Text) - CDbl(TextBoxX1.Text) * slope
            If Not TextBoxX.ReadOnly Then
                TextBoxY.Text = CStr(slope * CDbl(TextBoxX.Text) + intercept)
            Else
                TextBoxX.Text = CStr((CDbl(TextBoxY.Text) - intercept) / slope)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fires both when X is typed as the input and when the inverse result is written into it.
    ''' </summary>
    Private Sub TextBoxX_TextChanged(sender As Object, e As EventArgs) Handles TextBoxX.TextChanged
        If Not (Not IsNumeric(TextBoxX1.Text) Or Not IsNumeric(TextBoxY1.Text) Or Not IsNumeric(TextBoxX2.Text) Or Not IsNumeric(TextBoxY2.Text)) Then
            If (Not TextBoxX.ReadOnly) And (Not IsNumeric(TextBoxX.Text)) Then
                TextBoxY.Text = ""
                Exit Sub
            End If
            If (Not TextBoxY.ReadOnly) And (Not IsNumeric(TextBoxY.Text)) Then
                TextBoxX.Text = ""
                Exit Sub
            End If
            slope = (CDbl(TextBoxY2.Text) - CDbl(TextBoxY1.Text)) / (CDbl(TextBoxX2.Text) - CDbl(TextBoxX1.Text))
            intercept = CDbl(TextBoxY1.Text) - CDbl(TextBoxX1.Text) * slope
            If Not TextBoxX.ReadOnly Then
                TextBoxY.Text = CStr(slope * CDbl(TextBoxX.Text) + intercept)
            Else
                TextBoxX.Text = CStr((CDbl(TextBoxY.Text) - intercept) / slope)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fires both when Y is typed as the input and when the forward result is written into it.
    ''' </summary>
    Private Sub TextBoxY_TextChanged(sender As Object, e As EventArgs) Handles TextBoxY.TextChanged
        If Not (Not IsNumeric(TextBoxX1.Text) Or Not IsNumeric(TextBoxY1.Text) Or Not IsNumeric(TextBoxX2.Text) Or Not IsNumeric(TextBoxY2.Text)) Then
            If (Not TextBoxX.ReadOnly) And (Not IsNumeric(TextBoxX.Text)) Then
                TextBoxY.Text = ""
                Exit Sub
            End If
            If (Not TextBoxY.ReadOnly) And (Not IsNumeric(TextBoxY.Text)) Then
                TextBoxX.Text = ""
                Exit Sub
            End If
            slope = (CDbl(TextBoxY2.Text) - CDbl(TextBoxY1.Text)) / (CDbl(TextBoxX2.Text) - CDbl(TextBoxX1.Text))
            intercept = CDbl(TextBoxY1.Text) - CDbl(TextBoxX1.Text) * slope
            If Not TextBoxX.ReadOnly Then
                TextBoxY.Text = CStr(slope * CDbl(TextBoxX.Text) + intercept)
            Else
                TextBoxX.Text = CStr((CDbl(TextBoxY.Text) - intercept) / slope)
            End If
        End If
    End Sub
End Class
