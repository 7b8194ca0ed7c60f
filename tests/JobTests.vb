'One test a job of ../shared/JOBS.md, through the program's forms as the program joins them,
'with the stand-in service from stubs/ answering on the address of the program's setting.
Public Class JobTests
    Implements IDisposable

    'Read before the first client is made, as the client does: under Mono, making one hides appSettings.
    Shared ReadOnly serviceUrl As String = Configuration.ConfigurationManager.AppSettings("CurrencyExchangeService")
    ''' <summary>
    ''' Each xUnit test gets a new instance, so every test starts its own listener on the configured
    ''' address, and Dispose closes it so the next test can bind the same prefix again.
    ''' </summary>
    ReadOnly service As Net.HttpListener = ExchangeService.Start(serviceUrl)
    ''' <summary>
    ''' This is a fresh random temp folder per test, so a settings.exm written by one test never
    ''' reaches another.
    ''' </summary>
    ReadOnly folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
    ''' <summary>
    ''' It is captured before the constructor changes the current directory, so Dispose can restore
    ''' it and the Help test can find readme.html beside the program.
    ''' </summary>
    ReadOnly programFolder As String = Environment.CurrentDirectory

    Public Sub New()
        ' WriteSettings uses a relative path, and the forms are expected to read the same
        ' settings.exm from here.
        Environment.CurrentDirectory = folder
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        service.Close()
        Environment.CurrentDirectory = programFolder
        ' The recursive delete removes settings.exm and any copied readme.html along with the
        ' folder.
        IO.Directory.Delete(folder, True)
    End Sub

    Shared Sub WriteSettings(ByVal ParamArray lines As String())
        ' As the tests use them, the lines are: first country, second country, update frequency,
        ' show rate in title, and opacity in percent.
        IO.File.WriteAllLines("settings.exm", lines)
    End Sub

    Shared Function Started(ByVal ParamArray settings As String()) As frmMain
        ' The settings are written before the form is made, because the assertions right after
        ' Started expect them already loaded and the rate already fetched.
        WriteSettings(settings)
        Dim main As New frmMain
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    'Pumps the window's messages until done holds, for at most five seconds.
    Shared Function WaitFor(ByVal done As Func(Of Boolean)) As Boolean
        Dim timeout As Date = Date.Now.AddSeconds(5)
        Do Until done() OrElse Date.Now > timeout
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        ' Checking once more after the loop lets a condition met on the last pass still count; it
        ' returns False only when five seconds pass without it.
        Return done()
    End Function

    <Fact>
    Sub StartShowsTheSettingsAndTheServicesRate()
        ' "30 mins" gives 30 × 60 000 = 1 800 000 ms, "80" gives Opacity 0.8, and "True" puts the
        ' rate 0.8 at the start of the title.
        Using main As frmMain = Started("USA", "Great britain", "30 mins", "True", "80")
            Assert.Equal("USA", main.lblDisplayCur1.Text)
            Assert.Equal("Great britain", main.lblDisplayCur2.Text)
            Assert.Equal("0.8", main.lblKurs.Text)
            Assert.StartsWith("Last updated: ", main.lblUpdate.Text)
            Assert.StartsWith("0.8 ", main.Text)
            Assert.Equal(0.8, main.Opacity, 2)
            Assert.Equal(1800000, main.tmrUpdate.Interval)
        End Using
    End Sub

    <Fact>
    Sub ServiceFailureShowsConnectionFailedAndGoesOn()
        ' The service answers Narnia with a SOAP fault, which the form is expected to report as a
        ' failed connection.
        Using main As frmMain = Started("USA", "Narnia", "5 mins", "False", "100")
            Assert.Equal("Connection failed", main.lblUpdate.Text)
            WriteSettings("USA", "Japan", "5 mins", "False", "100")
            ' With the listener stopped, the next fetch fails at the connection itself. The check
            ' on Japan shows the settings are still reread before that fetch fails.
            service.Stop()
            main.mnuUpdate.PerformClick()
            Assert.Equal("Connection failed", main.lblUpdate.Text)
            Assert.Equal("Japan", main.lblDisplayCur2.Text)
            Assert.True(main.Visible)
        End Using
    End Sub

    <Fact>
    Sub TimerFetchesANewRate()
        Using main As frmMain = Started("USA", "Japan", "5 hours", "False", "100")
            ' "5 hours" gives 5 × 3 600 000 = 18 000 000 ms.
            Assert.Equal(18000000, main.tmrUpdate.Interval)
            ' The label is cleared and the interval shortened, so "150" can only come back from a
            ' tick within WaitFor's five seconds.
            main.lblKurs.Text = ""
            main.tmrUpdate.Interval = 50
            Assert.True(WaitFor(Function() main.lblKurs.Text = "150"))
        End Using
        Using main As frmMain = Started("USA", "Japan", "Never", "False", "100")
            Assert.False(main.tmrUpdate.Enabled)
        End Using
    End Sub

    <Fact>
    Sub EachOtherFrequencySetsItsIntervalAndAnUnknownOneKeepsThreeMinutes()
        ' Per the test's name, "3 mins" is the frequency with no interval of its own and is
        ' expected to keep the 180 000 ms default.
        Dim intervals As New Dictionary(Of String, Integer) From {{"5 mins", 300000}, {"10 mins", 600000}, {"30 mins", 1800000}, {"1 hour", 3600000}, {"3 mins", 180000}}
        For Each frequency As String In intervals.Keys
            Using main As frmMain = Started("USA", "Japan", frequency, "False", "100")
                Assert.Equal(intervals(frequency), main.tmrUpdate.Interval)
                Assert.True(main.tmrUpdate.Enabled)
            End Using
        Next
    End Sub

    <Fact>
    Sub UpdateRateReadsTheSettingsAgainAndFetches()
        Using main As frmMain = Started("USA", "Great britain", "10 mins", "True", "100")
            WriteSettings("USA", "Japan", "10 mins", "False", "100")
            main.mnuUpdate.PerformClick()
            Assert.Equal("Japan", main.lblDisplayCur2.Text)
            Assert.Equal("150", main.lblKurs.Text)
            ' With the title flag now False, the title no longer carries the rate and ends with "
            ' 1.0".
            Assert.EndsWith(" 1.0", main.Text)
            Assert.DoesNotContain("150", main.Text)
        End Using
    End Sub

    <Fact>
    Sub SettingsDialogShowsTheFileSavesItAndCancels()
        WriteSettings("United arib emirates", "Euro", "1 hour", "True", "40")
        Using settings As New frmSettings
            settings.Show()
            Assert.Equal("United arib emirates", settings.cmbCountry1.Text)
            Assert.Equal("Euro", settings.cmbCountry2.Text)
            Assert.True(settings.rad1hour.Checked)
            Assert.True(settings.chkShowInTitle.Checked)
            Assert.Equal(40, settings.TrackBar1.Value)
            settings.cmbCountry1.Text = "USA"
            settings.radNever.Checked = True
            settings.chkShowInTitle.Checked = False
            settings.TrackBar1.Value = 60
            ' Save writes the five lines in the order WriteSettings uses, "Never" and "60"
            ' included, and hides the dialog.
            settings.btnSave.PerformClick()
            Assert.False(settings.Visible)
        End Using
        Assert.Equal({"USA", "Euro", "Never", "False", "60"}, IO.File.ReadAllLines("settings.exm"))
        Using settings As New frmSettings
            settings.Show()
            settings.cmbCountry1.Text = "Japan"
            ' Cancel must leave the file exactly as the first dialog saved it.
            settings.btnCancel.PerformClick()
            Assert.False(settings.Visible)
        End Using
        Assert.Equal({"USA", "Euro", "Never", "False", "60"}, IO.File.ReadAllLines("settings.exm"))
    End Sub

    <Fact>
    Sub FocusAppliesChangedSettings()
        Using main As frmMain = Started("USA", "Great britain", "10 mins", "False", "100")
            ' Activating another form and then main again drives main through its activation path,
            ' which is expected to reread the settings.
            Dim refocus As Action = Sub()
                                        Using other As New Form
                                            other.Show()
                                            WaitFor(Function() Form.ActiveForm Is other)
                                        End Using
                                        main.Activate()
                                    End Sub
            WriteSettings("USA", "Japan", "Never", "True", "50")
            refocus()
            Assert.True(WaitFor(Function() main.lblKurs.Text = "150"))
            Assert.Equal("Japan", main.lblDisplayCur2.Text)
            Assert.StartsWith("150 ", main.Text)
            Assert.False(main.tmrUpdate.Enabled)
            ' "50" percent gives Opacity 0.5, and "Never" disables the timer.
            Assert.Equal(0.5, main.Opacity, 2)
            'Leaving Never starts the automatic updates again.
            WriteSettings("USA", "Japan", "5 mins", "True", "50")
            refocus()
            Assert.True(WaitFor(Function() main.tmrUpdate.Enabled))
            Assert.Equal(300000, main.tmrUpdate.Interval)
        End Using
    End Sub

    <Fact>
    Sub HelpHandsTheWorkingFoldersReadmeToTheDesktop()
        ' The Help menu is expected to open the readme in the working folder, so a copy is placed
        ' there.
        IO.File.Copy(IO.Path.Combine(programFolder, "readme.html"), "readme.html")
        Using main As frmMain = Started("USA", "Japan", "10 mins", "False", "100")
            Try
                main.MenuItem5.PerformClick()
            Catch ex As ComponentModel.Win32Exception When Type.GetType("Mono.Runtime") IsNot Nothing
                'Mono 6.8 finds the file but refuses to hand a document to the desktop: access denied.
                Assert.Equal(5, ex.NativeErrorCode)
            End Try
        End Using
    End Sub

    <Fact>
    Sub AboutOpensAndCloses()
        Using main As frmMain = Started("USA", "Japan", "10 mins", "False", "100")
            Dim shown As String = Nothing
            ' The timer's ticks are expected to run inside the About dialog's message loop and
            ' click OK, so PerformClick can return.
            Dim closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick, Sub()
                                        ' ToList copies the forms first, because closing one
                                        ' changes Application.OpenForms during the loop.
                                        For Each about As frmAbout In Application.OpenForms.OfType(Of frmAbout)().ToList()
                                            shown = about.lblName.Text
                                            about.btnOK.PerformClick()
                                        Next
                                    End Sub
            closer.Start()
            main.mnuAbout.PerformClick()
            closer.Dispose()
            ' About takes main's title, which with the title flag False ends with " 1.0".
            Assert.EndsWith(" 1.0", shown)
        End Using
    End Sub

    <Fact>
    Sub ExitEndsTheProgram()
        ' There is no Using here, because Exit is expected to dispose the form itself.
        Dim main As frmMain = Started("USA", "Japan", "10 mins", "False", "100")
        main.mnuExit.PerformClick()
        Assert.True(main.IsDisposed)
    End Sub

End Class
