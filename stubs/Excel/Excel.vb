' Stand-in for Microsoft Excel's interop types (Microsoft.Office.Interop.Excel), which CreateObject("Excel.Application")
' reaches through the ProgId below. Only the members the program calls. A plain stand-in of Excel: each workbook has one
' worksheet whose cells are kept in memory; SaveAs writes the used cells as tab-separated UTF-8 text, one row a line (a
' value holding a tab, a line break or a quote is quoted, quotes doubled), and Workbooks.Open reads such a file back.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Global.Microsoft.Office.Interop.Excel

    <ProgId("Excel.Application")>
    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks()

        Public Sub Quit()
            Workbooks.List.Clear()
        End Sub
    End Class

    Public Class Workbooks
        Friend ReadOnly List As New List(Of Workbook)

        Default Public ReadOnly Property Item(Index As Object) As Workbook
            Get
                Return List(CInt(Index) - 1)
            End Get
        End Property

        Public Function Add() As Workbook
            Dim book As New Workbook(Me)
            List.Add(book)
            Return book
        End Function

        ''' <summary>Opens a file written by Workbook.SaveAs; the other arguments change nothing here.</summary>
        Public Function Open(Filename As String, Optional UpdateLinks As Object = Nothing, Optional [ReadOnly] As Object = Nothing,
                             Optional Format As Object = Nothing, Optional Password As Object = Nothing, Optional WriteResPassword As Object = Nothing,
                             Optional IgnoreReadOnlyRecommended As Object = Nothing, Optional Origin As Object = Nothing,
                             Optional Delimiter As Object = Nothing, Optional Editable As Object = Nothing, Optional Notify As Object = Nothing,
                             Optional Converter As Object = Nothing, Optional AddToMru As Object = Nothing, Optional Local As Object = Nothing,
                             Optional CorruptLoad As Object = Nothing) As Workbook
            Dim text As String = File.ReadAllText(Filename, Encoding.UTF8)
            Dim book As Workbook = Add()
            Dim sheet As Worksheet = book.Worksheets(1)
            Dim row As Integer = 1, col As Integer = 1, i As Integer = 0
            Dim field As New StringBuilder()
            Do While i < text.Length
                Dim ch As Char = text(i)
                If ch = """"c AndAlso field.Length = 0 Then
                    i += 1
                    Do While i < text.Length AndAlso Not (text(i) = """"c AndAlso (i + 1 >= text.Length OrElse text(i + 1) <> """"c))
                        If text(i) = """"c Then i += 1
                        field.Append(text(i))
                        i += 1
                    Loop
                ElseIf ch = ControlChars.Tab OrElse ch = ControlChars.Lf Then
                    sheet.SetCell(row, col, field.ToString())
                    field.Clear()
                    If ch = ControlChars.Tab Then col += 1 Else row += 1 : col = 1
                ElseIf ch <> ControlChars.Cr Then
                    field.Append(ch)
                End If
                i += 1
            Loop
            sheet.SetCell(row, col, field.ToString())
            Return book
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly Owner As Workbooks
        Public ReadOnly Property Worksheets As New Sheets()

        Friend Sub New(owner As Workbooks)
            Me.Owner = owner
            Worksheets.List.Add(New Worksheet())
        End Sub

        ''' <summary>Writes the used cells of the sheet (rows 1 to the last used, columns 1 to the last used) to Filename.</summary>
        Public Sub SaveAs(Filename As Object)
            Dim sheet As Worksheet = Worksheets(1)
            Dim lastRow As Integer = 0, lastCol As Integer = 0
            For Each key As Long In sheet.Cells_.Keys
                lastRow = Math.Max(lastRow, CInt(key \ Worksheet.RowStep))
                lastCol = Math.Max(lastCol, CInt(key Mod Worksheet.RowStep))
            Next
            Dim text As New StringBuilder()
            For r As Integer = 1 To lastRow
                For c As Integer = 1 To lastCol
                    If c > 1 Then text.Append(ControlChars.Tab)
                    Dim v As Object = sheet.GetCell(r, c)
                    Dim s As String = If(v Is Nothing, "", CStr(v))
                    If s.IndexOfAny({ControlChars.Tab, ControlChars.Cr, ControlChars.Lf, """"c}) >= 0 Then s = """" & s.Replace("""", """""") & """"
                    text.Append(s)
                Next
                text.Append(ControlChars.Lf)
            Next
            File.WriteAllText(CStr(Filename), text.ToString(), New UTF8Encoding(False))
        End Sub

        ''' <summary>Closes the workbook without saving it.</summary>
        Public Sub Close(Optional SaveChanges As Object = Nothing, Optional Filename As Object = Nothing, Optional RouteWorkbook As Object = Nothing)
            Owner.List.Remove(Me)
        End Sub
    End Class

    Public Class Sheets
        Friend ReadOnly List As New List(Of Worksheet)

        Default Public ReadOnly Property Item(Index As Object) As Worksheet
            Get
                Return List(CInt(Index) - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        ''' <summary>The sheet size of Excel 2007 and later, which EntireRow and EntireColumn span.</summary>
        Friend Const MaxRows As Integer = 1048576, MaxColumns As Integer = 16384, RowStep As Long = 100000
        ''' <summary>The values of the cells that hold one, keyed by row * RowStep + column.</summary>
        Friend ReadOnly Cells_ As New Dictionary(Of Long, Object)

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, MaxRows, MaxColumns)
            End Get
        End Property

        ''' <summary>The range of an address such as "A3" or "A3:X9", or of a Range, or the box spanning Cell1 and Cell2.</summary>
        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                Dim a As Range = ToRange(Cell1)
                If Cell2 Is Nothing Then Return a
                Dim b As Range = ToRange(Cell2)
                Return New Range(Me, Math.Min(a.Row1, b.Row1), Math.Min(a.Col1, b.Col1), Math.Max(a.Row2, b.Row2), Math.Max(a.Col2, b.Col2))
            End Get
        End Property

        Private Function ToRange(cell As Object) As Range
            If TypeOf cell Is Range Then Return DirectCast(cell, Range)
            Dim parts As String() = CStr(cell).Replace("$", "").ToUpperInvariant().Split(":"c)
            Dim rc(3) As Integer
            For p As Integer = 0 To 1
                Dim s As String = parts(Math.Min(p, parts.Length - 1))
                Dim n As Integer = 0
                Do While n < s.Length AndAlso Char.IsLetter(s(n))
                    rc(p * 2 + 1) = rc(p * 2 + 1) * 26 + AscW(s(n)) - AscW("A"c) + 1
                    n += 1
                Loop
                rc(p * 2) = Integer.Parse(s.Substring(n))
            Next
            Return New Range(Me, Math.Min(rc(0), rc(2)), Math.Min(rc(1), rc(3)), Math.Max(rc(0), rc(2)), Math.Max(rc(1), rc(3)))
        End Function

        Friend Function GetCell(row As Integer, col As Integer) As Object
            Dim v As Object = Nothing
            Cells_.TryGetValue(row * RowStep + col, v)
            Return v
        End Function

        ''' <summary>Stores a value; Nothing, DBNull and "" leave the cell empty, as in Excel.</summary>
        Friend Sub SetCell(row As Integer, col As Integer, value As Object)
            If value Is Nothing OrElse TypeOf value Is DBNull OrElse (TypeOf value Is String AndAlso CStr(value) = "") Then
                Cells_.Remove(row * RowStep + col)
            Else
                Cells_(row * RowStep + col) = value
            End If
        End Sub
    End Class

    ''' <summary>A block of cells, rows Row1..Row2 and columns Col1..Col2 (1-based) of one sheet.</summary>
    Public Class Range
        Private ReadOnly Sheet As Worksheet
        Friend ReadOnly Row1, Col1, Row2, Col2 As Integer
        Public ReadOnly Property Font As New Font()
        Public Property NumberFormatLocal As Object

        Friend Sub New(sheet As Worksheet, row1 As Integer, col1 As Integer, row2 As Integer, col2 As Integer)
            Me.Sheet = sheet
            Me.Row1 = row1 : Me.Col1 = col1 : Me.Row2 = row2 : Me.Col2 = col2
        End Sub

        ''' <summary>The cell at RowIndex, ColumnIndex counted from the range's top left; setting it sets the cell's value.</summary>
        Default Public Property Item(RowIndex As Object, ColumnIndex As Object) As Object
            Get
                Dim r As Integer = Row1 + CInt(RowIndex) - 1, c As Integer = Col1 + CInt(ColumnIndex) - 1
                Return New Range(Sheet, r, c, r, c)
            End Get
            Set(value As Object)
                Sheet.SetCell(Row1 + CInt(RowIndex) - 1, Col1 + CInt(ColumnIndex) - 1, value)
            End Set
        End Property

        Public ReadOnly Property EntireRow As Range
            Get
                Return New Range(Sheet, Row1, 1, Row2, Worksheet.MaxColumns)
            End Get
        End Property

        Public ReadOnly Property EntireColumn As Range
            Get
                Return New Range(Sheet, 1, Col1, Worksheet.MaxRows, Col2)
            End Get
        End Property

        ''' <summary>One cell: its value (Nothing when empty). More cells: a 2-D Object array with lower bounds 1, 1.
        ''' Setting a 2-D array fills the cells from the top left; any other value goes into every cell.</summary>
        Public Property Value(Optional RangeValueDataType As Object = Nothing) As Object
            Get
                If Row1 = Row2 AndAlso Col1 = Col2 Then Return Sheet.GetCell(Row1, Col1)
                Dim values As Array = Array.CreateInstance(GetType(Object), {Row2 - Row1 + 1, Col2 - Col1 + 1}, {1, 1})
                For Each cell As KeyValuePair(Of Long, Object) In Sheet.Cells_
                    Dim r As Integer = CInt(cell.Key \ Worksheet.RowStep), c As Integer = CInt(cell.Key Mod Worksheet.RowStep)
                    If r >= Row1 AndAlso r <= Row2 AndAlso c >= Col1 AndAlso c <= Col2 Then values.SetValue(cell.Value, r - Row1 + 1, c - Col1 + 1)
                Next
                Return values
            End Get
            Set(value As Object)
                Dim values As Array = TryCast(value, Array)
                If values IsNot Nothing AndAlso values.Rank = 2 Then
                    For i As Integer = 0 To Math.Min(values.GetLength(0), Row2 - Row1 + 1) - 1
                        For j As Integer = 0 To Math.Min(values.GetLength(1), Col2 - Col1 + 1) - 1
                            Sheet.SetCell(Row1 + i, Col1 + j, values.GetValue(values.GetLowerBound(0) + i, values.GetLowerBound(1) + j))
                        Next
                    Next
                Else
                    For r As Integer = Row1 To Row2
                        For c As Integer = Col1 To Col2
                            Sheet.SetCell(r, c, value)
                        Next
                    Next
                End If
            End Set
        End Property
    End Class

    Public Class Font
        Public Property Bold As Object
    End Class

End Namespace
