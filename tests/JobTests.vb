' Disabling parallel runs keeps tests from racing on the one registry key and the shared default
' form instances. Each test seeds string values under the key, drives the forms by showing them or
' clicking their buttons, then checks controls and the stored values. Resource pictures are
' compared by size, because each lookup returns a new Image object.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's jobs, run through its own default instances of frmMain, frmSelectAni and frmTest
''' and its CheckRegistry module. Each test starts and ends without the HKCU\Software\ClickoMatic key.
''' </summary>
Public Class JobTests

    Private Const KeyName As String = "HKEY_CURRENT_USER\Software\ClickoMatic"

    ' Default instances belong to the thread that made them, so each test sets up, runs and
    ' cleans up on its own thread.
    Private Shared Sub Run(body As Action(Of Global.ClickoMatic.My.MyProject.MyForms))
        ' Passing False makes the delete a no-op when the key is absent.
        Registry.CurrentUser.DeleteSubKeyTree("Software\ClickoMatic", False)
        Dim forms = Global.ClickoMatic.My.MyProject.Forms
        Try
            body(forms)
        Finally
            ' Assigning Nothing to a default instance disposes it, so the next test's access
            ' builds a fresh form.
            forms.frmTest = Nothing
            forms.frmSelectAni = Nothing
            forms.frmMain = Nothing
            Registry.CurrentUser.DeleteSubKeyTree("Software\ClickoMatic", False)
        End Try
    End Sub

    Private Shared Function PictureSize(resource As String) As Size
        Return DirectCast(Global.ClickoMatic.My.Resources.ResourceManager.GetObject(resource), Image).Size
    End Function

    <Theory>
    <InlineData("pic1", "rb1", "busy")>
    <InlineData("pic2", "rb2", "computergirl")>
    <InlineData("pic3", "rb3", "Garfield")>
    <InlineData("pic4", "rb4", "hallowpc")>
    <InlineData("pic5", "rb5", "SquareAni")>
    <InlineData("pic6", "rb6", "GoldAni")>
    <InlineData("pic7", "rb7", "BlueAni")>
    <InlineData("pic8", "rb8", "WeirdAni")>
    Sub Start_ShowsStoredAnimationStill(value As String, radio As String, resource As String)
        Run(Sub(forms)
                ' Showing frmMain raises its Load, which reads this value through ReadRegistry.
                Registry.SetValue(KeyName, value, "True")
                forms.frmMain.Show()

                Assert.Equal(PictureSize(resource), forms.frmMain.picProgress.Image.Size)
                ' The picture is set but stays disabled, so it shows a still frame until the
                ' dialog opens.
                Assert.False(forms.frmMain.picProgress.Enabled)
                ' ReadRegistry already created the dialog's default instance without showing it.
                Assert.True(DirectCast(forms.frmSelectAni.Controls(radio), RadioButton).Checked)
            End Sub)
    End Sub

    <Fact>
    Sub Start_WithoutKey_ChangesNothing()
        Run(Sub(forms)
                forms.frmMain.Show()
                ' Clearing the image proves that a second read with no key leaves it untouched.
                forms.frmMain.picProgress.Image = Nothing
                Global.ClickoMatic.CheckRegistry.ReadRegistry()

                Assert.Null(forms.frmMain.picProgress.Image)
                Assert.False(forms.frmSelectAni.rb1.Checked)
                ' Reading alone never creates the key.
                Assert.Null(Registry.CurrentUser.OpenSubKey("Software\ClickoMatic"))
            End Sub)
    End Sub

    <Fact>
    Sub SelectAnimation_OpensOnStoredChoiceAndPlays()
        Run(Sub(forms)
                Registry.SetValue(KeyName, "pic3", "True")
                forms.frmMain.Show()
                forms.frmMain.btnSelectAni.PerformClick()
                ' DoEvents lets the newly shown dialog handle its pending messages before the
                ' checks.
                Application.DoEvents()

                Assert.True(forms.frmSelectAni.Visible)
                Assert.True(forms.frmSelectAni.rb3.Checked)
                Assert.Equal("True", Registry.GetValue(KeyName, "pic3", Nothing))
                ' Opening the dialog writes every value, and rb1 taking the focus did not override
                ' the stored pick of pic3.
                Assert.Equal("False", Registry.GetValue(KeyName, "pic1", Nothing))
                Assert.True(forms.frmMain.picProgress.Enabled)
            End Sub)
    End Sub

    <Theory>
    <InlineData("rb1", "pic1", "pic1")>
    <InlineData("rb2", "pic2", "pic2")>
    <InlineData("rb3", "pic3", "pic3")>
    <InlineData("rb4", "pic4", "pic4")>
    <InlineData("rb5", "pic5", "pic5")>
    <InlineData("rb6", "pic6", "pic6")>
    <InlineData("rb7", "pic7", "pic7")>
    <InlineData("rb8", "pic8", "pic8")>
    <InlineData("rbCustom", "picCustom", "picCustomSel")>
    Sub Pick_EnablesOnlyItsPreviewAndStoresOneTrue(radio As String, preview As String, value As String)
        Run(Sub(forms)
                Dim dialog = forms.frmSelectAni
                dialog.Show()
                ' Looking controls up by name works only while they sit directly on the form.
                DirectCast(dialog.Controls(radio), RadioButton).Checked = True

                For Each name In {"pic1", "pic2", "pic3", "pic4", "pic5", "pic6", "pic7", "pic8", "picCustom"}
                    ' Only the chosen preview is enabled; e.g. for rb3 only pic3 is.
                    Assert.Equal(name = preview, dialog.Controls(name).Enabled)
                Next
                For Each name In {"pic1", "pic2", "pic3", "pic4", "pic5", "pic6", "pic7", "pic8", "picCustomSel"}
                    ' Exactly one value reads "True", and every other one is stored as "False".
                    Assert.Equal(If(name = value, "True", "False"), Registry.GetValue(KeyName, name, Nothing))
                Next
            End Sub)
    End Sub

    <Fact>
    Sub CustomPicture_StoredPathShowsInPreviewAndMainWindow()
        ' A 3 by 5 GIF in the temp folder serves as the custom picture. Run does not remove files,
        ' so it is deleted afterwards.
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "ClickoMatic.Tests.gif")
        Using picture As New Bitmap(3, 5)
            picture.Save(path, Imaging.ImageFormat.Gif)
        End Using
        Run(Sub(forms)
                Registry.SetValue(KeyName, "picCustomLoc", path)
                Registry.SetValue(KeyName, "picCustomSel", "True")
                forms.frmMain.Show()

                Assert.Equal(path, forms.frmSelectAni.picCustom.ImageLocation)
                Assert.True(forms.frmSelectAni.rbCustom.Checked)
                Assert.Equal(path, forms.frmMain.picProgress.ImageLocation)
            End Sub)
        IO.File.Delete(path)
    End Sub

    <Fact>
    Sub Deactivate_HandsTopMostToMainAndShowsNewChoice()
        Run(Sub(forms)
                forms.frmMain.Show()
                forms.frmMain.btnSelectAni.PerformClick()
                Application.DoEvents()
                forms.frmSelectAni.rb4.Checked = True
                ' Clearing TopMost first means the later assert shows that deactivation set it.
                forms.frmMain.TopMost = False
                ' OnDeactivate is protected, so reflection raises Deactivate without a real focus
                ' change.
                GetType(Form).GetMethod("OnDeactivate", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(forms.frmSelectAni, {EventArgs.Empty})

                Assert.False(forms.frmSelectAni.TopMost)
                Assert.True(forms.frmMain.TopMost)
                Assert.Equal(PictureSize("hallowpc"), forms.frmMain.picProgress.Image.Size)
            End Sub)
    End Sub

    <Fact>
    Sub Close_ShowsChoiceStopsAnimationAndCloses()
        Run(Sub(forms)
                forms.frmMain.Show()
                forms.frmMain.btnSelectAni.PerformClick()
                Application.DoEvents()
                Dim dialog = forms.frmSelectAni
                dialog.rb6.Checked = True
                ' The dialog was shown modeless, so closing it disposes it.
                dialog.btnClose.PerformClick()

                Assert.Equal(PictureSize("GoldAni"), forms.frmMain.picProgress.Image.Size)
                Assert.False(forms.frmMain.picProgress.Enabled)
                Assert.True(dialog.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Sub TestClicks_CountsAndResets()
        Run(Sub(forms)
                forms.frmMain.Show()
                forms.frmMain.btnTest.PerformClick()
                Dim test = forms.frmTest
                test.btnClick.PerformClick()
                test.btnClick.PerformClick()
                ' Each click adds one to the count shown in the text box.
                Assert.Equal("2", test.txtTest.Text)
                test.btnReset.PerformClick()
                Assert.Equal("0", test.txtTest.Text)
            End Sub)
    End Sub
End Class
