' Lets the user pick an ISO image, choose whether to burn it as a CD or a DVD, and pick a target
' optical drive, then hands these choices to clsCDBurn or clsDVDBurn. The burner's Burn result is
' shown in frmOutput. On load the form fills the drive list, shows only the "choose option" panel
' and closes itself if the user is not an administrator. The image path can come from the file
' dialog or from a drag-drop, and each change to the path, burn type or drive goes through
' EnableBurnButton. The burn click reads index 0 of cboBurnAs as CD and any other index as DVD,
' and copies the matching checkboxes onto the burner before calling Burn.
Imports System.IO

Public Class frmMain


    Private Sub frmMain_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then

            ' Assign the file names to a string array. 
            Dim files As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())

            ' More than one dropped path is rejected. A single path is written to the text box,
            ' which also raises its TextChanged handler.
            If files.Length > 1 Then
                MsgBox("Only 1 file is allowed to be dropped onto the form", MsgBoxStyle.Critical)
            Else
                txtISOImageFile.Text = files(0)
                EnableBurnButton()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Unless Effect is set here, the cursor shows "no drop" and DragDrop is never raised, so only
    ''' file drops reach the handler above.
    ''' </summary>
    Private Sub frmMain_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        ' Only accept files dropped onto the form
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' All is well, show appropriate cursor by setting Effect 
            e.Effect = DragDropEffects.All
        End If
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pnlCDOptions.Visible = False
        pnlDVDOptions.Visible = False
        pnlChooseOption.Visible = True
        cmdBurn.Enabled = False
        ' The drive list is filled before the admin check, so it is built even when the form then
        ' closes.
        EnumBurnDrives()

        Dim user As New clsCurrentUser
        If user.IsUserAdmin() = False Then
            MsgBox("You are not an Administrator. Admin privileges are needed by the cdburn and dvdburn tools." & vbCrLf & vbCrLf & "ISOBurn will now close", MsgBoxStyle.Critical, "ISOBurn for Windows")
            Close()
        End If
    End Sub

    Private Sub cboBurnAs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBurnAs.SelectedIndexChanged
        ' The panel for the chosen type is shown and the other two are hidden, so only one panel
        ' is ever visible.
        If cboBurnAs.SelectedIndex = 0 Then
            '   CD selected
            pnlCDOptions.Visible = True
            pnlChooseOption.Visible = False
            pnlDVDOptions.Visible = False
        Else
            '   DVD selected
            pnlDVDOptions.Visible = True
            pnlChooseOption.Visible = False
            pnlCDOptions.Visible = False
        End If
        EnableBurnButton()
    End Sub

    ''' <summary>
    ''' Enables the button only when an image path, a burn type and a drive are all set. An empty
    ''' path turns it off.
    ''' </summary>
    Public Sub EnableBurnButton()
        If txtISOImageFile.Text <> "" Then
            If cboBurnAs.SelectedIndex <> -1 Then
                If cboBurnTo.SelectedIndex <> -1 Then
                    cmdBurn.Enabled = True
                End If
            End If
        Else
            cmdBurn.Enabled = False
        End If
    End Sub

    Private Sub cboBurnTo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBurnTo.SelectedIndexChanged
        EnableBurnButton()
    End Sub

    Private Sub txtISOImageFile_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtISOImageFile.TextChanged
        EnableBurnButton()
    End Sub

    Private Sub cmdBurn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBurn.Click
        If cboBurnAs.SelectedIndex = 0 Then

            ' The drive string is the root name added by EnumBurnDrives, for example "E:\". The
            ' value returned by Burn is passed as the second argument to frmOutput.ShowDialog.
            Dim cdb As New clsCDBurn(txtISOImageFile.Text, cboBurnTo.Items(cboBurnTo.SelectedIndex).ToString)
            cdb.UseSAO = chkCDSession.Checked
            cdb.EraseBeforeBurn = chkCDErase.Checked
            Try
                frmOutput.ShowDialog(Me, cdb.Burn)
            Catch ex As Exception
                ShowException(ex, "cmdBurn_Click -> cd")
            End Try
        Else

            ' The DVD burner takes no session option, so only the erase checkbox is passed to it.
            Dim ddb As New clsDVDBurn(txtISOImageFile.Text, cboBurnTo.Items(cboBurnTo.SelectedIndex).ToString)
            ddb.EraseBeforeBurn = chkDVDErase.Checked
            Try
                frmOutput.ShowDialog(Me, ddb.Burn)
            Catch ex As Exception
                ShowException(ex, "cmdBurn_Click -> dvd")
            End Try

        End If
    End Sub

    Private Sub cmdChooseISO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChooseISO.Click
        Dim ofd As New OpenFileDialog
        With ofd
            .AddExtension = True
            ' The dialog only returns OK for a path that exists, so a chosen file is always
            ' present at the time it is picked.
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = ".iso"
            .Filter = "ISO Image files (*.iso)|*.iso|All files (*.*)|*.*"
            If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                txtISOImageFile.Text = .FileName
            End If
        End With
    End Sub

    Private Sub WebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebsiteToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.discburnertools.example")
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub

    Public Sub EnumBurnDrives()
        ' Only drives reported as CDRom are listed, each by its root name such as "D:\". If adding
        ' one fails, a message is shown and the loop goes on to the next drive.
        For Each dr As DriveInfo In DriveInfo.GetDrives
            If dr.DriveType = DriveType.CDRom Then
                Try
                    cboBurnTo.Items.Add(dr.Name)
                Catch ex As Exception
                    ShowException(ex, "EnumBurnDrives")
                End Try
            End If

        Next
    End Sub

    Public Sub ShowException(ByVal ex As Exception, ByVal func As String)
        ' func names the calling routine, so the message shows where the failure happened.
        MsgBox("Exception in " & func & ":" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "One Click CD/DVD Burn")
    End Sub
End Class
