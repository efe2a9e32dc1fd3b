' Stand-in for Microsoft Excel, which these machines lack. CreateObject("Excel.Application")
' finds this class by its ProgId. It has only the members Belvitia calls: Workbooks.Open reads a
' workbook saved as CSV, Cells.Replace replaces in every cell of a sheet, Quit drops the workbook
' unseen, and Visible = True writes the filled workbook to a new CSV file (what a user would see)
' in the folder named by the environment variable BELVITIA_EXCEL_OUT, else by the setting
' Belvitia/Excel/Output, else in the user's documents folder.
Namespace Excel

    <System.Runtime.InteropServices.ProgId("Excel.Application")>
    Public Class Application
        Public Property DisplayAlerts As Boolean = True
        Public Property ActiveWorkbook As Workbook
        Public ReadOnly Property Workbooks As New Workbooks(Me)
        Private _visible As Boolean

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If value AndAlso ActiveWorkbook IsNot Nothing Then ActiveWorkbook.WriteCopy()
            End Set
        End Property

        ''' <summary>Closes the open workbook unseen, as Excel does when it quits.</summary>
        Public Sub Quit()
            ActiveWorkbook = Nothing
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly _owner As Application

        Friend Sub New(owner As Application)
            _owner = owner
        End Sub

        Public Function Open(FileName As String) As Workbook
            _owner.ActiveWorkbook = New Workbook(FileName)
            Return _owner.ActiveWorkbook
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Worksheets As New List(Of Worksheet)
        Private ReadOnly _name As String

        Friend Sub New(fileName As String)
            _name = Path.GetFileNameWithoutExtension(fileName)
            Worksheets.Add(New Worksheet(File.ReadAllText(fileName)))
        End Sub

        ''' <summary>Writes the sheet to the first free name "template-n.csv" in the output folder.</summary>
        Friend Sub WriteCopy()
            Dim folder As String = Environment.GetEnvironmentVariable("BELVITIA_EXCEL_OUT")
            If String.IsNullOrEmpty(folder) Then folder = GetSetting("Belvitia", "Excel", "Output", Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments))
            Directory.CreateDirectory(folder)
            Dim number As Integer = 1
            Do While File.Exists(Path.Combine(folder, _name & "-" & number & ".csv"))
                number += 1
            Loop
            File.WriteAllText(Path.Combine(folder, _name & "-" & number & ".csv"), Worksheets(0).Cells.ToCsv(), New Text.UTF8Encoding(True))
        End Sub
    End Class

    Public Class Worksheet
        Public ReadOnly Property Cells As Range

        Friend Sub New(csv As String)
            Cells = New Range(csv)
        End Sub
    End Class

    Public Class Range
        Private ReadOnly _rows As New List(Of List(Of String))

        ''' <summary>Reads CSV: comma-separated fields; a quoted field may hold commas, line breaks and doubled quotes.</summary>
        Friend Sub New(csv As String)
            Dim row As New List(Of String), field As New Text.StringBuilder, quoted As Boolean = False
            Dim i As Integer = 0
            Do While i < csv.Length
                Dim c As Char = csv(i)
                If quoted Then
                    If c = """"c AndAlso i + 1 < csv.Length AndAlso csv(i + 1) = """"c Then
                        field.Append(c)
                        i += 1
                    ElseIf c = """"c Then
                        quoted = False
                    Else
                        field.Append(c)
                    End If
                ElseIf c = """"c Then
                    quoted = True
                ElseIf c = ","c Then
                    row.Add(field.ToString())
                    field.Clear()
                ElseIf c = ControlChars.Lf Then
                    row.Add(field.ToString().TrimEnd(ControlChars.Cr))
                    field.Clear()
                    _rows.Add(row)
                    row = New List(Of String)
                Else
                    field.Append(c)
                End If
                i += 1
            Loop
            If field.Length > 0 OrElse row.Count > 0 Then
                row.Add(field.ToString())
                _rows.Add(row)
            End If
        End Sub

        ''' <summary>Replaces What by Replacement inside every cell, ignoring case, as Excel does by default.</summary>
        Public Function Replace(What As String, Replacement As String) As Boolean
            For Each row As List(Of String) In _rows
                For c As Integer = 0 To row.Count - 1
                    If InStr(row(c), What, CompareMethod.Text) > 0 Then
                        row(c) = Strings.Replace(row(c), What, If(Replacement, ""), Compare:=CompareMethod.Text)
                    End If
                Next
            Next
            Return True
        End Function

        Friend Function ToCsv() As String
            Dim text As New Text.StringBuilder
            For Each row As List(Of String) In _rows
                For c As Integer = 0 To row.Count - 1
                    If c > 0 Then text.Append(","c)
                    If row(c).IndexOfAny({","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then
                        text.Append("""" & row(c).Replace("""", """""") & """")
                    Else
                        text.Append(row(c))
                    End If
                Next
                text.AppendLine()
            Next
            Return text.ToString()
        End Function
    End Class

End Namespace
