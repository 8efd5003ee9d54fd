''' <summary>
''' Checks that frmAssetLibraryUpdate shows its shared Info, ProgressValue and CanCancel values on
''' its controls, and that creating a dialog resets CancelClicked. Pump runs the message loop for
''' about 300 ms so the form can update before the asserts. The shared values outlive each dialog,
''' so the first test sets CanCancel back to True for later tests.
''' </summary>
Public Class UpdateDialogTests

    Private Shared Sub Pump()
        Dim until = Date.Now.AddMilliseconds(300)
        While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    <Fact>
    Public Sub TickShowsInfoProgressAndCancelState()
        frmAssetLibraryUpdate.Info = "Updating Fixtures"
        frmAssetLibraryUpdate.ProgressValue = 40
        frmAssetLibraryUpdate.CanCancel = False
        Using dialog As New frmAssetLibraryUpdate()
            dialog.Show()
            Pump()
            Assert.Equal("Updating Fixtures", dialog.Controls("lbInfo").Text)
            Assert.Equal(40, CType(dialog.Controls("Progress"), ProgressBar).Value)
            Assert.False(dialog.Controls("Panel1").Controls("Button1").Enabled)
        End Using
        frmAssetLibraryUpdate.CanCancel = True
    End Sub

    <Fact>
    Public Sub NewDialogClearsEarlierCancel()
        frmAssetLibraryUpdate.CancelClicked = True
        Using dialog As New frmAssetLibraryUpdate()
            Assert.False(frmAssetLibraryUpdate.CancelClicked)
        End Using
    End Sub

End Class
