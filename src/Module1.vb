''' <summary>
''' Shared globals. item_all and report_default overwrite fxy, i and a1 to a20, so those values do
''' not survive a call into either routine.
''' </summary>
Module Module1
    Public axb As String
    Public axc As String
    Public axd As String
    Public ax As String
    Public fxx As String
    Public fxy As String

    Public dxm As String
    Public dym As String

    Public file_name As String
    Public SEC As String
    Public a1 As String
    Public a2 As String
    Public a3 As String
    Public a4 As String
    Public a5 As String
    Public a6 As String
    Public a7 As String
    Public a8 As String
    Public a9 As String
    Public a10 As String
    Public a11 As String
    Public a12 As String
    Public a13 As String
    Public a14 As String
    Public a15 As String
    Public a16 As String
    Public a17 As String
    Public a18 As String
    Public a19 As String
    Public a20 As String
    Public a21 As String
    Public a22 As String
    Public a23 As String
    Public a24 As String
    Public a25 As String
    Public a26 As String
    Public a27 As String
    Public a28 As String
    Public a29 As String
    Public a30 As String
    Public a31 As String
    Public a32 As String
    Public a33 As String
    Public a34 As String
    Public a35 As String
    Public i As Integer
    Public aa As Integer
    Public n As Integer
    Public fx As Integer
    Public counter As Integer
    Public report_counter As Integer
    Public parser As FileIO.TextFieldParser
    Public parser1 As FileIO.TextFieldParser
    Public parser2 As FileIO.TextFieldParser
    Public parser3 As FileIO.TextFieldParser
    Public sw As System.IO.StreamWriter  'output file
    Public sw1 As System.IO.StreamWriter  'output file fo reporting
    Public Data() As String
    Public apppathx As String
    Public apppath As String

    ''' <summary>
    ''' Comma is the only delimiter, so a field containing a comma splits into two.
    ''' </summary>
    Public delimiters() As String = {","}

    ''' <summary>
    ''' ByRef, so the caller's variable is rounded too. Math.Round rounds halves to even, so 0.125
    ''' becomes 0.12.
    ''' </summary>
    Function fn(ByRef xxx As Single) As Single
        xxx = Math.Round(xxx, 2)
        Return xxx
    End Function

    Function fk(ByRef xxx As Double) As Double
        xxx = Math.Round(xxx, 2)
        Return xxx
    End Function

    ''' <summary>
    ''' Update of an item list (C_Items, items_default): each row's Cost becomes quantity x rate
    ''' rounded to 2 places, and fxy is rewritten with 20 fields a row, fields 7 to 20 being those
    ''' kept in the row's Tag. Returns the total of the rounded costs.
    ''' </summary>
    Function save_items(ByVal lv As ListView) As Double
        Dim total, cost As Double
        Dim row As ListViewItem
        Dim fw As IO.StreamWriter = IO.File.CreateText(fxy)
        For Each row In lv.Items
            cost = Math.Round(Val(row.SubItems(3).Text) * Val(row.SubItems(4).Text), 2)
            row.SubItems(5).Text = cost.ToString
            total = total + cost
            fw.WriteLine(row.SubItems(1).Text & "," & row.Text & "," & row.SubItems(2).Text & "," & row.SubItems(3).Text & "," & row.SubItems(4).Text & "," & cost.ToString & "," & row.Tag)
        Next
        fw.Close()
        Return total
    End Function

End Module
