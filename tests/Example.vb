''' <summary>
''' A fresh copy of example/ for each test, made the working directory (tempx.txt and temp.txt land
''' there), with file_name set as the menu handlers set it after the file picker.
''' </summary>
Module Example
    ReadOnly Property Forms As bid_ana.My.MyProject.MyForms
        Get
            Return bid_ana.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Raises a control's event as a click of the user would, e.g. OnDoubleClick.</summary>
    Sub Raise(ByVal c As Control, ByVal method As String, ByVal e As EventArgs)
        c.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, New Object() {e})
    End Sub

    ''' <summary>Copies the example project and returns its stem, e.g. "/tmp/x/tender.".</summary>
    Function Open() As String
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        Dim source As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(source, "example", "tender.bid"))
            source = Path.GetDirectoryName(source.TrimEnd("/"c))
        Loop
        Dim dir As String = Path.Combine(Path.GetTempPath(), "bidana-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        For Each f As String In Directory.GetFiles(Path.Combine(source, "example"))
            File.Copy(f, Path.Combine(dir, Path.GetFileName(f)))
        Next
        Directory.SetCurrentDirectory(dir)
        file_name = Path.Combine(dir, "tender.bid")
        Return Path.Combine(dir, "tender.")
    End Function
End Module

''' <summary>
''' Runs an action that opens modal boxes (MsgBox, ShowDialog) while a WinForms timer closes each
''' one, after handing it to seen. Returns how many were closed. No test waits for a click.
''' </summary>
Module Modals
    Function CloseEach(ByVal action As Action, Optional ByVal seen As Action(Of Form) = Nothing, Optional ByVal boxesOnly As Boolean = False) As Integer
        Dim closed As Integer = 0
        Dim failure As Exception = Nothing
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.Modal AndAlso Not (boxesOnly AndAlso f.GetType().Assembly Is GetType(bid_ana.bid).Assembly) Then
                                       closed = closed + 1
                                       Try
                                           If seen IsNot Nothing Then seen(f)
                                       Catch ex As Exception
                                           failure = ex
                                       End Try
                                       f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Dispose()
        End Try
        If failure IsNot Nothing Then Throw failure
        Return closed
    End Function

    ''' <summary>Double-clicks a menu form's list, closing what it opens as CloseEach does.</summary>
    Function DoubleClick(ByVal list As ListBox, ByVal seen As Action(Of Form)) As Integer
        Return CloseEach(Sub() Example.Raise(list, "OnDoubleClick", EventArgs.Empty), seen)
    End Function
End Module
