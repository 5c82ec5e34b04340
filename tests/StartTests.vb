''' <summary>
''' Starts the whole program through its generated entry point on a UI thread and drives it with a
''' form timer whose ticks run inside the message loops. The first ticks wait for the modal notice,
''' record its state and press its close button. Later ticks wait for the main form to appear, read
''' its path and close it, which ends the program so the assertions can run.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartShowsTheModFolderNoticeThatUnderstandCloses()
        Dim notice As frmInstruction = Nothing
        Dim shownPath As String = Nothing, details As String = Nothing, gamePath As String = Nothing
        Dim noticeModal As Boolean, noticeStillVisible As Boolean = True
        Dim onTick As EventHandler =
            Sub(sender, e)
                Dim main = Application.OpenForms.OfType(Of frmMain)().FirstOrDefault()
                If notice Is Nothing Then
                    notice = Application.OpenForms.OfType(Of frmInstruction)().FirstOrDefault()
                    If notice Is Nothing Then Return
                    noticeModal = notice.Modal
                    shownPath = notice.GamePathLabel.Text
                    details = notice.DetailsLabel.Text
                    notice.CloseButton.PerformClick()
                ElseIf main IsNot Nothing AndAlso main.Visible Then
                    gamePath = main.GamePath
                    noticeStillVisible = notice.Visible
                    main.Close()
                End If
            End Sub
        UiThread.Run(Sub()
                         ' A Windows Forms timer ticks on this thread, including during the
                         ' notice's modal loop.
                         Using timer As New Timer With {.Interval = 100}
                             AddHandler timer.Tick, onTick
                             timer.Start()
                             Auto_MOD_Tool.My.MyApplication.Main(New String() {})
                         End Using
                     End Sub)

        Dim modFolder = Microsoft.VisualBasic.FileIO.SpecialDirectories.CurrentUserApplicationData & "\bbm_mods"
        Assert.Equal(modFolder, gamePath)
        Assert.True(noticeModal)
        Assert.Equal(modFolder, shownPath)
        Assert.Contains("apktool.jar", details)
        Assert.Contains("framework-res.apk", details)
        Assert.Contains("jdk1.7.0", details)
        ' The notice is closed before the main form becomes visible.
        Assert.False(noticeStillVisible)
    End Sub
End Class
