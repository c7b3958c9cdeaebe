' Loads the limits for the file named in file_name from three sibling files and lets the user
' review them before building a report. Each sibling path is made by swapping the last three
' characters of that name for st1, st2 or st3. The Load handler fills six percentage boxes from
' st1 and two checked lists of sections from st2 and st3. The display button turns the current box
' values and checked sections into plain text in axb, then opens Report_Form as a modal dialog.
' Closing goes through exitx_Click, which Load also queues when a file is unusable.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO
Imports System.IO

Public Class settings_default

    ''' <summary>
    ''' Runs for the Exit button and for every queued early exit from Load, so anything added here
    ''' also runs when a settings file is missing or empty.
    ''' </summary>
    Private Sub exitx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitx.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub settings_default_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cuts the last three characters to get a base path; for "job.abc" (length 7) aa becomes
        ' 4, ax is "job." and f becomes "job.st1".
        aa = Len(file_name)
        aa = aa - 3
        ax = Microsoft.VisualBasic.Left(file_name, aa)

        Dim f As String
        Dim file As System.IO.FileInfo
        Dim len1 As Single
        f = ax & "st1"
        ' A missing st1 is reported as not found, and the form closes before st2 or st3 are read;
        ' a missing st2 or st3 counts as one with no records. Each early exit leaves through the
        ' Exit button once the form is shown, because disposing the form inside Load would make
        ' ShowDialog throw.
        If System.IO.File.Exists(f) = False Then
            MsgBox("File not Found" & f)
            Me.BeginInvoke(New EventHandler(AddressOf exitx_Click), Me, EventArgs.Empty)
            Exit Sub
        End If

        file = New System.IO.FileInfo(f)
        len1 = file.Length
        If len1 <= 0 Then
            MsgBox("No Records Found in File " & f, , "File Error")
            Me.BeginInvoke(New EventHandler(AddressOf exitx_Click), Me, EventArgs.Empty)
            Exit Sub
        End If

        parser = My.Computer.FileSystem.OpenTextFieldParser(f)
        parser.Delimiters = delimiters
        ' Each record needs at least six fields. Every record overwrites the boxes, so with
        ' several records only the last one's values stay shown. The sixth field goes to t7, not
        ' t6, because t6 is the section list filled from st2.
        While Not parser.EndOfData
            Data = parser.ReadFields()

            a1 = Data(0)
            a2 = Data(1)

            a3 = Data(2)
            a4 = Data(3)
            a5 = Data(4)
            a6 = Data(5)

            t1.Text = a1
            t2.Text = a2
            t3.Text = a3
            t4.Text = a4
            t5.Text = a5
            t7.Text = a6
        End While
        parser.Close()
        parser = Nothing
        f = ax & "st2"
        file = New System.IO.FileInfo(f)
        len1 = If(file.Exists, file.Length, 0)
        If len1 <= 0 Then
            MsgBox("No Records Found in File " & f, , "File Error")
            Me.BeginInvoke(New EventHandler(AddressOf exitx_Click), Me, EventArgs.Empty)
            Exit Sub
        End If
        ' i tracks the index of the row just added, so SelectedIndex and SetItemChecked act on
        ' that same row.
        i = 0
        parser = My.Computer.FileSystem.OpenTextFieldParser(f)
        parser.Delimiters = delimiters
        While Not parser.EndOfData
            Data = parser.ReadFields()

            a1 = Data(0)
            a2 = Data(1)
            t6.Items.Add(a1)
            t6.SelectedIndex = i
            ' Val reads the leading number of the second field, so "1" leaves the section
            ' unchecked while "0", "2" or an empty field checks it.
            If CSng(Val(a2)) <> 1 Then
                t6.SetItemChecked(i, True)
            End If
            i = i + 1
        End While
        ' The selection moved to each new row during the loop; it ends on the first row.
        t6.SelectedIndex = 0
        parser.Close()
        parser = Nothing

        ' Reads st3 the same way as st2, but fills t8, which holds the sections for the decrease
        ' report.
        i = 0
        f = ax & "st3"
        file = New System.IO.FileInfo(f)
        len1 = If(file.Exists, file.Length, 0)
        If len1 <= 0 Then
            MsgBox("No Records Found in File " & f, , "File Error")
            Me.BeginInvoke(New EventHandler(AddressOf exitx_Click), Me, EventArgs.Empty)
            Exit Sub
        End If
        parser = My.Computer.FileSystem.OpenTextFieldParser(f)
        parser.Delimiters = delimiters
        While Not parser.EndOfData
            Data = parser.ReadFields()
            a1 = Data(0)
            a2 = Data(1)
            t8.Items.Add(a1)
            t8.SelectedIndex = i
            If CSng(Val(a2)) <> 1 Then
                t8.SetItemChecked(i, True)
            End If
            i = i + 1
        End While

        t8.SelectedIndex = 0

        parser.Close()
        parser = Nothing


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Builds help text on what the ### and $$$ flags and the two section reports mean, shown
        ' in a message box; nothing on the form changes.
        Dim sectionOverLine As String = "* When Cost of a Section is > Mentioned limit" & vbCrLf
        Dim increaseNoteLine, decreaseHeadLine, decreaseNoteLine As String
        Dim sectionOverFlag As String = "  a Flag Like ### will be Displayed." & vbCrLf
        Dim sectionUnderLine As String = "* When Cost of a Section is < Mentioned limit" & vbCrLf
        Dim sectionUnderFlag As String = "  a Flag Like $$$ will be Displayed." & vbCrLf
        Dim itemOverLine As String = "* When Cost of an Item is > Mentioned limit" & vbCrLf
        Dim itemOverFlag As String = "  a Flag Like ### will be Displayed." & vbCrLf
        Dim itemUnderLine As String = "* When Cost of an Item is < Mentioned limit" & vbCrLf
        Dim itemUnderFlag As String = "  a Flag Like $$$ will be Displayed." & vbCrLf
        Dim increaseHeadLine As String = "* Cost of Selected Sections are Increased by Mentioned" & vbCrLf
        increaseNoteLine = "  limit & Total Costs will be Displayed for All bidders." & vbCrLf
        decreaseHeadLine = "* Cost of Selected Sections are Decreased by Mentioned" & vbCrLf
        decreaseNoteLine = "  limit & Total Costs will be Displayed for All bidders." & vbCrLf

        MsgBox(sectionOverLine & sectionOverFlag & sectionUnderLine & sectionUnderFlag & itemOverLine & itemOverFlag & itemUnderLine & itemUnderFlag & increaseHeadLine & increaseNoteLine & decreaseHeadLine & decreaseNoteLine, , "Please Note:")
        ' Returns focus to this form after the message box closes.
        Me.Focus()
    End Sub

    Private Sub display_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles display.Click
        ' axb is cleared and rebuilt on each click, so the report uses the current box values and
        ' checks, not what was first loaded.
        axb = ""
        Dim sectionName As String
        Dim sectionUpText, sectionDownText, itemUpText, itemDownText, reportUpText, increaseList, decreaseList, reportDownText, header As String
        header = ""
        header = header & " File Name : " & file_name & vbCrLf
        header = header & " Date : " & Format(Date.Today, "dd MMMM yyyy") & vbCrLf & vbCrLf
        increaseList = "" : decreaseList = "" : sectionUpText = " Flag If Cost of Section is Increased by " & t1.Text & " % " & vbCrLf & vbCrLf
        sectionDownText = " Flag If Cost of Section is Decreased by " & t2.Text & " % " & vbCrLf & vbCrLf
        itemUpText = " Flag If Cost of Item is Increased by " & t3.Text & " % " & vbCrLf & vbCrLf
        itemDownText = " Flag If Cost of Item is Decreased by " & t4.Text & " % " & vbCrLf & vbCrLf
        reportUpText = " Report If Cost of Following Sections are Increased by " & t5.Text & " % " & vbCrLf & vbCrLf
        increaseList = ""
        ' Only checked rows are listed; with row A checked and row B unchecked, increaseList
        ' becomes " Section A" and a line break.
        For i = 0 To t6.Items.Count - 1
            sectionName = t6.Items(i)
            If t6.GetItemChecked(i) = True Then
                increaseList = increaseList & " Section " & sectionName & vbCrLf
            End If
        Next

        reportDownText = " Report If Cost of Following Sections are Deccreased by " & t7.Text & " % " & vbCrLf
        decreaseList = ""
        For i = 0 To t8.Items.Count - 1
            sectionName = t8.Items(i)
            If t8.GetItemChecked(i) = True Then
                decreaseList = decreaseList & " Section " & sectionName & vbCrLf
            End If
        Next
        ' A report heading is dropped when no section is checked under it, but the blank lines
        ' placed around each list in axb stay.
        If increaseList = "" Then reportUpText = ""
        If decreaseList = "" Then reportDownText = ""

        axb = header & sectionUpText & sectionDownText & itemUpText & itemDownText & reportUpText & increaseList & vbCrLf & reportDownText & vbCrLf & decreaseList & vbCrLf
        ' Opens Report_Form modally; this handler resumes only after that form closes.
        Report_Form.ShowDialog()
    End Sub
End Class
