' Shows the report text from axb in a text box and lets the user copy or print it. Load sets itx
' to 1 only when that text is not empty, and the print and copy handlers check itx first. Printing
' resets X1, pn and itm, which the page handler then passes to print_page along with the box's
' lines.
Imports System.Windows.Forms 
Imports System.Drawing.Printing 
Public Class Report_Form
    Public X1, YX, pn, itx As Integer
    Public pg As String
    Dim itm As Integer
    Private Sub Report_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tb1.Clear()
        If axb = "" Then
            MsgBox("Noting to Report.", MsgBoxStyle.OkOnly, "Bid Ana")
            Exit Sub
        End If
        itx = 1
        tb1.Text = axb
    End Sub

    Private Sub exitx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitx.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub printz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printz.Click
        If itx <> 1 Then Exit Sub
        ' Reset on every print so that a second print starts again from item 0 and page 1 instead
        ' of where the last one stopped.
        X1 = 45
        pn = 1
        itm = 0
        print_doc(PrintDialogz, PrintDocumentz)
    End Sub

    ''' <summary>
    ''' The report text carries its own title, file name and date, so the pages hold only its lines.
    ''' </summary>
    Private Sub PrintDocumentz_PrintPage(ByVal sender As System.Object, ByVal e As PrintPageEventArgs) Handles PrintDocumentz.PrintPage
        print_page(e, New String() {}, Nothing, tb1.Lines, New Integer() {X1}, itm, pn)
    End Sub

    Private Sub copyx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles copyx.Click
        If itx = 1 Then Clipboard.SetText(tb1.Text)
    End Sub

    Private Sub tb1_ContextMenuChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb1.ContextMenuChanged

    End Sub
End Class
