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

    ''' <summary>Copies the example project and returns its stem, e.g. "/tmp/x/tender.".</summary>
    Function Open() As String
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
