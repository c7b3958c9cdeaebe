' Loads a comma-separated project record from file_name into text boxes a1–a18 and the date
' pickers a9 and a10. It keeps a12 filled with cost per square foot whenever a8 or a11 changes,
' and it refuses blank or non-positive values in those two boxes. next_page_Click writes the
' record back as one line of 35 fields, sets counter and opens Lv1 modally. printy_Click copies
' the form's pixels into Print_Image, which PrintDocument1_PrintPage draws, so the copy has to
' happen before Print is called.
Imports System.IO
Imports Microsoft.VisualBasic.FileIO

Public Class projectedit

    ''' <summary>
    ''' Nothing until the first print click; each click disposes the old capture and stores a new
    ''' one.
    ''' </summary>
    Private Print_Image As Image

    Public Declare Auto Function BitBlt Lib "GDI32.DLL" Alias "BitBlt" (ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Boolean

    Private Sub project_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Add Project Details"
        fname.Text = "File Name : " & file_name
        fdate.Text = "Date : " & Format(Date.Today, "dd MMMM yyyy")
        a9.Format = DateTimePickerFormat.Custom
        ' "yyy" gives at least three year digits, so a four-digit year shows in full.
        a9.CustomFormat = "dd/MM/yyy"
        a10.Format = DateTimePickerFormat.Custom
        a10.CustomFormat = "dd/MM/yyy"

        ' "/" gives a Double, which is rounded into the Integer position; for example, (800 - 501)
        ' / 2 = 149.5 becomes 150.
        gb1.Left = (Me.Width - gb1.Width) / 2
        gb1.Top = (Me.Height - gb1.Height) / 2

        parser = My.Computer.FileSystem.OpenTextFieldParser(file_name)
        parser.Delimiters = delimiters

        ' Each record overwrites the controls, so only the last line's values stay; a line with
        ' fewer than 18 fields throws on the index.
        Do While Not parser.EndOfData
            Data = parser.ReadFields
            a1.Text = Data(0)
            a2.Text = Data(1)
            a3.Text = Data(2)
            a4.Text = Data(3)
            a5.Text = Data(4)
            a6.Text = Data(5)
            a7.Text = Data(6)
            a8.Text = Data(7)
            ' Fields 8 and 9 come back as the month/day/year strings written by next_page_Click,
            ' read as such in any culture.
            a9.Value = Date.Parse(Data(8), Globalization.CultureInfo.InvariantCulture)
            a10.Value = Date.Parse(Data(9), Globalization.CultureInfo.InvariantCulture)
            a11.Text = Data(10)
            a12.Text = Data(11)
            a13.Text = Data(12)
            a14.Text = Data(13)
            a15.Text = Data(14)
            a16.Text = Data(15)
            ' Index 16 holds the "%%%%" marker that next_page_Click writes, so it is skipped.
            a18.Text = Data(17)
        Loop
        ' The parser must be closed so that File.CreateText in next_page_Click can replace the
        ' same file.
        parser.Close()
        parser = Nothing
    End Sub


    ''' <summary>
    ''' Cancelling keeps focus in a8. Val reads only the leading number, so "abc" gives 0 and is
    ''' refused, and "0.4" rounds to 0 in the Integer and is refused too.
    ''' </summary>
    Private Sub a8_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles a8.Validating
        Dim rec_a8 As Integer

        If a8.Text = "" Then
            MsgBox("Value Cannot be Blank")
            e.Cancel = True
            Exit Sub
        End If

        rec_a8 = Val(a8.Text)
        If rec_a8 <= 0 Then
            MsgBox("Value Cannot < = 0")
            e.Cancel = True
        End If

    End Sub

    Private Sub a11_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles a11.Validating
        Dim rec_a11 As Integer

        If a11.Text = "" Then
            MsgBox("Value Cannot be Blank")
            e.Cancel = True
            Exit Sub
        End If

        rec_a11 = Val(a11.Text)
        If rec_a11 <= 0 Then
            MsgBox("Value Cannot < = 0")
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' For example, a11 = 150000 and a8 = 1200 gives a12 = 125. A zero or blank area, or a result
    ''' that rounds to 0, leaves a12 empty.
    ''' </summary>
    Private Sub a8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles a8.TextChanged
        Dim cost_per_sft As Double = 0

        If CSng(Val(a8.Text)) > 0 Then
            cost_per_sft = Math.Round(Val(a11.Text) / Val(a8.Text), 2)
        End If
        a12.Text = cost_per_sft.ToString
        If Val(a12.Text) = 0 Then
            a12.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The buttons are hidden and the form is repainted first, so they are not in the captured
    ''' image.
    ''' </summary>
    Private Sub printy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printy.Click
        printy.Visible = False
        next_page.Visible = False
        Me.Refresh()
        Dim g1 As Graphics
        Dim memoryImage As Bitmap
        Dim memoryGraphics As Graphics
        Dim dc1, dc2 As IntPtr
        g1 = Me.CreateGraphics()
        ' The bitmap takes the whole window size, but only the client area is copied into it; the
        ' rest stays blank.
        memoryImage = New Bitmap(Me.Width, Me.Height, g1)
        memoryGraphics = Graphics.FromImage(memoryImage)
        dc1 = g1.GetHdc()
        dc2 = memoryGraphics.GetHdc()
        BitBlt(dc2, 0, 0, Me.ClientRectangle.Width, Me.ClientRectangle.Height, dc1, 0, 0, &HCC0020)
        If Print_Image IsNot Nothing Then Print_Image.Dispose()
        ' The clone outlives memoryImage, which is disposed below after both device contexts are
        ' released.
        Print_Image = memoryImage.Clone
        g1.ReleaseHdc(dc1)
        memoryGraphics.ReleaseHdc(dc2)
        g1.Dispose()
        memoryGraphics.Dispose()
        memoryImage.Dispose()

        PrintDialog1 = New PrintDialog()
        PrintDialog1.Document = PrintDocument1
        Dim result As DialogResult = PrintDialog1.ShowDialog()
        If (result = DialogResult.OK) Then
            PrintDocument1.Print()
            PrintDocument1.Dispose()
        End If

        ' This busy-waits until the seconds reading passes sec + 5. From second 55 on, the target
        ' becomes 5, so a reading such as 57 ends the loop at once.
        Me.Refresh()
        Dim i As Integer = 0
        Dim sec As Integer
        Dim sec1 As Integer = 0
        Dim tm1 As DateTime
        tm1 = DateTime.Now()
        sec = DateAndTime.Second(tm1)
        If sec >= 55 Then
            sec = 0
        End If
        i = 0
        Do
            tm1 = DateTime.Now()
            sec1 = DateAndTime.Second(tm1)
            If sec1 > sec + 5 Then
                printy.Visible = True
                next_page.Visible = True
                Exit Do
            End If
            i = i + 1
        Loop Until i > 100000000
        ' When the count runs out first, as from second 54 on, the buttons come back all the same.
        printy.Visible = True
        next_page.Visible = True

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The whole capture is drawn once, offset 10 across and 200 down, on a single page.
        e.Graphics.DrawImage(Print_Image, 10, 200)
        e.HasMorePages = False

    End Sub

    ''' <summary>
    ''' This is the same calculation as a8_TextChanged, so a12 follows whichever of the two boxes
    ''' changes.
    ''' </summary>
    Private Sub a11_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles a11.TextChanged
        Dim cost_per_sft As Double = 0

        If CSng(Val(a8.Text)) > 0 Then
            cost_per_sft = Math.Round(Val(a11.Text) / Val(a8.Text), 2)
        End If
        a12.Text = cost_per_sft.ToString
        If Val(a12.Text) = 0 Then
            a12.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Each text field goes through csv_field, except s18, which is written as typed. The two dates
    ''' are written as month/day/year by hand.
    ''' </summary>
    Private Sub next_page_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles next_page.Click
        Dim s1 As String 'orgname
        Dim s2 As String 'nature of work 1
        Dim s3 As String 'nature of work 2
        Dim s4 As String 'nature of work 3
        Dim s5 As String 'nature of work 4
        Dim s6 As String 'project no
        Dim s7 As String 'building id
        Dim s8 As String 'total builtup area
        Dim s9 As String 'commencement date
        Dim s10 As String 'completion date (expected)
        Dim s11 As String 'cost of works
        Dim s12 As String 'cost/sqft
        Dim s13 As String 'person responsible
        Dim s14 As String 'designation of person
        Dim s15 As String 'consultant name
        Dim s16 As String 'consultant designation
        Dim s17 As String '%%%% delimiter for next page
        Dim s18 As String 'no of bidders
        Dim s19 As String '***
        Dim s20 As String '***
        Dim s21 As String '***
        Dim s22 As String '***
        Dim s23 As String '***
        Dim s24 As String '***
        Dim s25 As String '***
        Dim s26 As String '***
        Dim s27 As String '***
        Dim s28 As String '***
        Dim s29 As String '***
        Dim s30 As String '***
        Dim s31 As String '***
        Dim s32 As String '***
        Dim s33 As String '***
        Dim s34 As String '***
        Dim s35 As String '***

        Dim dt4 As String

        s1 = csv_field(a1.Text)
        s2 = csv_field(a2.Text)
        s3 = csv_field(a3.Text)
        s4 = csv_field(a4.Text)
        s5 = csv_field(a5.Text)
        s6 = csv_field(a6.Text)
        s7 = csv_field(a7.Text)
        s8 = csv_field(a8.Text)
        ' No zero padding is added; for example, 7 March 2024 becomes "3/7/2024", which
        ' project_Load parses back with the invariant culture.
        dt4 = a9.Value.Month.ToString & "/" & a9.Value.Day.ToString & "/" & a9.Value.Year.ToString
        s9 = dt4
        dt4 = a10.Value.Month.ToString & "/" & a10.Value.Day.ToString & "/" & a10.Value.Year.ToString
        s10 = dt4

        s11 = csv_field(a11.Text)
        s12 = csv_field(a12.Text)
        s13 = csv_field(a13.Text)
        s14 = csv_field(a14.Text)
        s15 = csv_field(a15.Text)
        s16 = csv_field(a16.Text)
        s17 = "%%%%"
        s18 = a18.Text
        s19 = "***"
        s20 = "***"
        s21 = "***"
        s22 = "***"
        s23 = "***"
        s24 = "***"
        s25 = "***"
        s26 = "***"
        s27 = "***"
        s28 = "***"
        s29 = "***"
        s30 = "***"
        s31 = "***"
        s32 = "***"
        s33 = "***"
        s34 = "***"
        s35 = "***"


        ' Replaces the whole file with one unterminated line of 35 fields. A typed value that holds
        ' a comma is written in quotes (csv_field), so the positions hold.
        sw = File.CreateText(file_name)
        sw.Write(s1 & "," & s2 & "," & s3 & "," & s4 & "," & s5 & ",")
        sw.Write(s6 & "," & s7 & "," & s8 & "," & s9 & "," & s10 & ",")
        sw.Write(s11 & "," & s12 & "," & s13 & "," & s14 & "," & s15 & ",")
        sw.Write(s16 & "," & s17 & "," & s18 & "," & s19 & "," & s20 & ",")
        sw.Write(s21 & "," & s22 & "," & s23 & "," & s24 & "," & s25 & ",")
        sw.Write(s26 & "," & s27 & "," & s28 & "," & s29 & "," & s30 & ",")
        sw.Write(s31 & "," & s32 & "," & s33 & "," & s34 & "," & s35)
        sw.Close()
        sw = Nothing

        ' Lv1 opens modally with counter set to 1, and this method returns only after Lv1 closes.
        ' This form stays hidden.
        Me.Visible = False

        counter = 1
        Lv1.ShowDialog()


    End Sub
End Class
