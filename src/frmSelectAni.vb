''' <summary>
''' Lets the user pick one of eight built-in pictures or a custom GIF, and saves that pick under
''' HKEY_CURRENT_USER\Software\ClickoMatic. Each radio button's CheckedChanged handler runs
''' CheckImageEnabled, which enables only the matching picture box and rewrites all nine
''' "True"/"False" string flags, so the registry always holds the latest pick. The custom file's
''' path is saved separately, as picCustomLoc, by the open-file button. Loading, deactivating and
''' closing the form each call CheckRegistry.ReadRegistry after the flags may have changed. The form
''' stays above other windows while it is active and hands TopMost back to frmMain when it loses
''' focus.
''' </summary>
Public Class frmSelectAni

    ''' <summary>
    ''' Fires whenever focus moves to another window, not only when the form closes, so TopMost can
    ''' change hands several times during one visit to this form.
    ''' </summary>
    Private Sub frmSelectAni_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        ' Dropping TopMost here before raising frmMain keeps two TopMost windows from competing;
        ' the main form ends up in front once the user leaves this dialog.
        Me.TopMost = False
        frmMain.TopMost = True
        ' Runs on every deactivation, so any flags written by CheckImageEnabled while the form was
        ' active are read again as soon as the user switches away.
        CheckRegistry.ReadRegistry()
    End Sub

    Private Sub frmSelectAni_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set on load so the dialog opens above frmMain, which may itself be TopMost after an
        ' earlier deactivation.
        Me.TopMost = True
        Me.CenterToParent()
        ' Also runs before the user changes anything, so ReadRegistry sees the stored values as
        ' they were when the form opened.
        CheckRegistry.ReadRegistry()
    End Sub
    ''' <summary>
    ''' Tests rb1 through rb8 and then rbCustom, in that order, and acts only on the first checked
    ''' button; if none is checked, no control and no registry value changes. Every branch sets all
    ''' nine Enabled properties and writes all nine flags, so the result never depends on earlier
    ''' state. A radio switch raises CheckedChanged on both the button losing the check and the one
    ''' gaining it, so this can run twice per click; the last run decides what is stored.
    ''' </summary>
    Private Sub CheckImageEnabled()
        'This checks the radio button for the image to be enabled, and disables the rest of the pictureboxes
        If rb1.Checked = True Then
            ' Only the chosen picture box stays enabled; the other eight are disabled so just one
            ' choice looks active at a time.
            pic1.Enabled = True
            pic2.Enabled = False
            pic3.Enabled = False
            pic4.Enabled = False
            pic5.Enabled = False
            pic6.Enabled = False
            pic7.Enabled = False
            pic8.Enabled = False
            picCustom.Enabled = False

            ' Values are written as the strings "True" and "False", not as Booleans, so any reader
            ' must compare text. The key is created if it does not exist yet. The custom choice
            ' uses the name picCustomSel, which differs from the picN pattern of the built-ins.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic1", "True")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic2", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic3", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic4", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic5", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic6", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic7", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic8", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "picCustomSel", "False")

        ElseIf rb2.Checked = True Then
            pic1.Enabled = False
            pic2.Enabled = True
            pic3.Enabled = False
            pic4.Enabled = False
            pic5.Enabled = False
            pic6.Enabled = False
            pic7.Enabled = False
            pic8.Enabled = False
            picCustom.Enabled = False

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic1", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic2", "True")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic3", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic4", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic5", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic6", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic7", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic8", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "picCustomSel", "False")

        ElseIf rb3.Checked = True Then
            ' Worked case: with rb3 checked, pic3 is the only enabled box, and the registry ends
            ' with pic3 = "True" and pic1, pic2, pic4 to pic8 and picCustomSel = "False".
            pic1.Enabled = False
            pic2.Enabled = False
            pic3.Enabled = True
            pic4.Enabled = False
            pic5.Enabled = False
            pic6.Enabled = False
            pic7.Enabled = False
            pic8.Enabled = False
            picCustom.Enabled = False

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic1", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic2", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic3", "True")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic4", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic5", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic6", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic7", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic8", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "picCustomSel", "False")

        ElseIf rb4.Checked = True Then
            pic1.Enabled = False
            pic2.Enabled = False
            pic3.Enabled = False
            pic4.Enabled = True
            pic5.Enabled = False
            pic6.Enabled = False
            pic7.Enabled = False
            pic8.Enabled = False
            picCustom.Enabled = False

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic1", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic2", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic3", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic4", "True")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic5", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic6", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic7", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic8", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "picCustomSel", "False")

        ElseIf rb5.Checked = True Then
            pic1.Enabled = False
            pic2.Enabled = False
            pic3.Enabled = False
            pic4.Enabled = False
            pic5.Enabled = True
            pic6.Enabled = False
            pic7.Enabled = False
            pic8.Enabled = False
            picCustom.Enabled = False

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic1", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic2", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic3", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic4", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic5", "True")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic6", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic7", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic8", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "picCustomSel", "False")

        ElseIf rb6.Checked = True Then
            pic1.Enabled = False
            pic2.Enabled = False
            pic3.Enabled = False
            pic4.Enabled = False
            pic5.Enabled = False
            pic6.Enabled = True
            pic7.Enabled = False
            pic8.Enabled = False
            picCustom.Enabled = False

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic1", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic2", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic3", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic4", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic5", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic6", "True")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic7", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic8", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "picCustomSel", "False")

        ElseIf rb7.Checked = True Then
            pic1.Enabled = False
            pic2.Enabled = False
            pic3.Enabled = False
            pic4.Enabled = False
            pic5.Enabled = False
            pic6.Enabled = False
            pic7.Enabled = True
            pic8.Enabled = False
            picCustom.Enabled = False

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic1", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic2", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic3", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic4", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic5", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic6", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic7", "True")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic8", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "picCustomSel", "False")

        ElseIf rb8.Checked = True Then
            pic1.Enabled = False
            pic2.Enabled = False
            pic3.Enabled = False
            pic4.Enabled = False
            pic5.Enabled = False
            pic6.Enabled = False
            pic7.Enabled = False
            pic8.Enabled = True
            picCustom.Enabled = False

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic1", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic2", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic3", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic4", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic5", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic6", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic7", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic8", "True")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "picCustomSel", "False")

        ElseIf rbCustom.Checked = True Then
            ' Choosing the custom option does not check that a file has been chosen. picCustomSel
            ' can be "True" while picCustomLoc has never been written, because only
            ' btnImageOpen_Click stores that path.
            pic1.Enabled = False
            pic2.Enabled = False
            pic3.Enabled = False
            pic4.Enabled = False
            pic5.Enabled = False
            pic6.Enabled = False
            pic7.Enabled = False
            pic8.Enabled = False
            picCustom.Enabled = True

            ' Like every other branch, this one writes the full set, so a reader finds exactly one
            ' "True" among pic1 to pic8 and picCustomSel.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic1", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic2", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic3", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic4", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic5", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic6", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic7", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "pic8", "False")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "picCustomSel", "True")
        End If

    End Sub

    ''' <summary>
    ''' Each of the nine radio handlers does nothing but call CheckImageEnabled; the registry write
    ''' happens on every check-state change, not on close.
    ''' </summary>
    Private Sub rb1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb1.CheckedChanged
        CheckImageEnabled()
    End Sub

    Private Sub rb2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb2.CheckedChanged
        CheckImageEnabled()
    End Sub

    Private Sub rb3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb3.CheckedChanged
        CheckImageEnabled()
    End Sub

    Private Sub rb4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb4.CheckedChanged
        CheckImageEnabled()
    End Sub

    Private Sub rb5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb5.CheckedChanged
        CheckImageEnabled()
    End Sub

    Private Sub rb6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb6.CheckedChanged
        CheckImageEnabled()
    End Sub

    Private Sub rb7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb7.CheckedChanged
        CheckImageEnabled()
    End Sub

    Private Sub rb8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb8.CheckedChanged
        CheckImageEnabled()
    End Sub

    ''' <summary>
    ''' Reading the registry before closing picks up the flags written while the form was open, even
    ''' if the form did not lose focus first.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        CheckRegistry.ReadRegistry()
        ' Turns off frmMain's picProgress box every time this form is closed with this button.
        frmMain.picProgress.Enabled = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' This handler sits apart from rb1 to rb8 but works the same way, so the custom choice is
    ''' saved through the same path as the built-ins.
    ''' </summary>
    Private Sub rbCustom_CheckedChanged(sender As Object, e As EventArgs) Handles rbCustom.CheckedChanged
        CheckImageEnabled()
    End Sub

    Private Sub btnImageOpen_Click(sender As Object, e As EventArgs) Handles btnImageOpen.Click
        Dim myStream As System.IO.Stream = Nothing
        ' The dialog is created for each click and lives only for this handler.
        Dim openFileDialog As New OpenFileDialog()
        'Shows an open file dialog to open a file
        openFileDialog.Filter = "Gif files (*.gif)|*.gif"
        openFileDialog.FilterIndex = 2
        ' RestoreDirectory puts the process's current directory back after the dialog closes, so
        ' browsing here does not change where relative paths point elsewhere.
        openFileDialog.RestoreDirectory = True

        ' A cancelled dialog skips the block, leaving picCustomLoc and the picture box as they
        ' were.
        If (openFileDialog.ShowDialog() = DialogResult.OK) Then
            Try
                ' The file is opened only to prove it can be read; the stream's contents are never
                ' used. If opening throws, control jumps to the Catch, and neither the registry
                ' nor the picture box is updated.
                myStream = openFileDialog.OpenFile()
                If myStream IsNot Nothing Then
                    'Stores the image location and shows the image in the picturebox
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ClickoMatic\", "picCustomLoc", openFileDialog.FileName)
                    ' The picture box loads the image from this path itself, separately from
                    ' myStream.
                    picCustom.ImageLocation = openFileDialog.FileName
                End If
            Catch Ex As Exception
                ' The message is the only sign of failure; nothing is written, and the previous
                ' custom path, if any, stays in the registry.
                MessageBox.Show("Cannot read file from disk. Original error: " & Ex.Message)
            Finally
                ' Check this again, since we need to make sure we didn't throw an exception on open.
                If myStream IsNot Nothing Then
                    ' Closing releases the file handle that OpenFile took, whether or not the
                    ' registry write and image load succeeded.
                    myStream.Close()
                End If
            End Try
        End If
    End Sub


End Class
