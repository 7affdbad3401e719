''' <summary>
''' Reads the busy animation that frmSelectAni stores as nine string values under
''' HKCU\Software\ClickoMatic, checks its radio button in frmSelectAni and shows its picture in
''' frmMain.picProgress.
''' </summary>
Module CheckRegistry

    Public Sub ReadRegistry()
        Dim keyName As String = "HKEY_CURRENT_USER\Software\ClickoMatic\"
        Dim customLoc As String = My.Computer.Registry.GetValue(keyName, "picCustomLoc", Nothing)

        ' A stored custom picture shows in its preview whether or not it is the choice.
        If customLoc <> "" Then
            frmSelectAni.picCustom.ImageLocation = customLoc
        End If

        ' The values are strings, so the text is compared. Without the key (first run) GetValue
        ' returns Nothing, no branch runs and nothing changes. Checking the radio button keeps the
        ' stored choice when the dialog opens and its first radio button takes the focus.
        If My.Computer.Registry.GetValue(keyName, "pic1", Nothing) = "True" Then
            frmSelectAni.rb1.Checked = True
            frmMain.picProgress.Image = My.Resources.busy
        ElseIf My.Computer.Registry.GetValue(keyName, "pic2", Nothing) = "True" Then
            frmSelectAni.rb2.Checked = True
            frmMain.picProgress.Image = My.Resources.computergirl
        ElseIf My.Computer.Registry.GetValue(keyName, "pic3", Nothing) = "True" Then
            frmSelectAni.rb3.Checked = True
            frmMain.picProgress.Image = My.Resources.Garfield
        ElseIf My.Computer.Registry.GetValue(keyName, "pic4", Nothing) = "True" Then
            frmSelectAni.rb4.Checked = True
            frmMain.picProgress.Image = My.Resources.hallowpc
        ElseIf My.Computer.Registry.GetValue(keyName, "pic5", Nothing) = "True" Then
            frmSelectAni.rb5.Checked = True
            frmMain.picProgress.Image = My.Resources.SquareAni
        ElseIf My.Computer.Registry.GetValue(keyName, "pic6", Nothing) = "True" Then
            frmSelectAni.rb6.Checked = True
            frmMain.picProgress.Image = My.Resources.GoldAni
        ElseIf My.Computer.Registry.GetValue(keyName, "pic7", Nothing) = "True" Then
            frmSelectAni.rb7.Checked = True
            frmMain.picProgress.Image = My.Resources.BlueAni
        ElseIf My.Computer.Registry.GetValue(keyName, "pic8", Nothing) = "True" Then
            frmSelectAni.rb8.Checked = True
            frmMain.picProgress.Image = My.Resources.WeirdAni
        ElseIf My.Computer.Registry.GetValue(keyName, "picCustomSel", Nothing) = "True" Then
            frmSelectAni.rbCustom.Checked = True
            frmMain.picProgress.ImageLocation = customLoc
        End If
    End Sub
End Module
