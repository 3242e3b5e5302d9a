''' <summary>
''' Shows a modal window whose text box holds the current date and time, a blank line, then the
''' caller's text; OK closes it.
''' </summary>
Public Class frmOutput

    Public Overloads Sub ShowDialog(ByVal parent As IWin32Window, ByVal output As String)
        With txtOutput
            .Text = Now.ToLongDateString + " " + Now.ToLongTimeString + vbCrLf
            .Text += vbCrLf + output
        End With
        ' Focusing OK first lets Enter close the dialog.
        cmdOK.Select()
        MyBase.ShowDialog(parent)
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class
