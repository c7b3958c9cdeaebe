Imports System.Windows.Forms 
Imports System.Drawing.Printing 
Public Class Report_Form
    Public X1, YX, pn, itx As Integer
    Public pg As String
    Private Sub Report_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On empty axb the form still opens, showing only the warning and an empty text box.
        If axb = "" Then
            MsgBox("Noting to Report.", MsgBoxStyle.OkOnly, "Bid Ana")
            Exit Sub
        End If
        ' itx is set to 1 only when there is report text.
        itx = 1
        tb1.Clear()
        tb1.Text = axb
    End Sub

    Private Sub exitx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitx.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub tb1_ContextMenuChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb1.ContextMenuChanged

    End Sub
End Class
