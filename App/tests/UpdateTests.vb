' Needs the update site that test.sh serves for vendor.example (BRAVATRA_UPDATE_SITE) and the
' Appwiz.cpl stand-in on PATH.
Public Class UpdateTests
    Private Shared ReadOnly Site As String = IO.Path.Combine(Environment.GetEnvironmentVariable("BRAVATRA_UPDATE_SITE"), "programs/BRAVATRA/updates")

    ' Offers a version on the site, starts Form1 as the program does and returns it.
    Private Shared Function StartWithOffer(version As String) As Form
        IO.File.WriteAllText(IO.Path.Combine(Site, "version.txt"), version)
        IO.File.WriteAllText(IO.Path.Combine(Site, "Setup" & version & ".exe"), "placeholder")
        Return OnUi(Function()
                        My.MyProject.Forms.Form1 = Nothing
                        My.MyProject.Forms.Form1.Show()
                        Return CType(My.MyProject.Forms.Form1, Form)
                    End Function)
    End Function

    Private Shared Function Downloaded(version As String) As String
        Return IO.Path.Combine(Application.StartupPath, "updates", "Setup" & version & ".exe")
    End Function

    <Fact>
    Public Sub AHigherVersionIsDownloadedAndOpensTheProgramsPanel()
        Dim log = IO.Path.GetTempFileName()
        Environment.SetEnvironmentVariable("APPWIZ_LOG", log)
        Try
            Dim form1 = StartWithOffer("101")
            Assert.True(DismissMessageBox("Update verfügbar!"))
            Assert.Equal("placeholder", IO.File.ReadAllText(Downloaded("101")))
            Assert.True(WaitFor(Function() IO.File.ReadAllText(log).Contains("Appwiz.cpl stand-in")))
            Assert.True(WaitFor(Function() form1.IsDisposed))
        Finally
            IO.File.Delete(IO.Path.Combine(Site, "version.txt"))
            IO.File.Delete(Downloaded("101"))
        End Try
    End Sub

    <Fact>
    Public Sub TheSameVersionDownloadsNothing()
        Try
            Dim form1 = StartWithOffer("100")
            Threading.Thread.Sleep(1000)
            Assert.False(IO.File.Exists(Downloaded("100")))
            Assert.True(OnUi(Function() form1.Visible))
        Finally
            IO.File.Delete(IO.Path.Combine(Site, "version.txt"))
        End Try
    End Sub
End Class
