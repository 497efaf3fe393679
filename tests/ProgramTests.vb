Imports System.Net
Imports Microsoft.WindowsAPICodePack.Taskbar

''' <summary>
''' Each test runs its body through NaVlákněOken on the one window thread and starts a fresh main
''' window with Spustit. Spustit rewrites set.ini, deletes the backup folder and recreates the note
''' Práce\Nákup.rtf first, so no test sees state left by another.
''' </summary>
Public Class ProgramTests

    <Fact>
    Public Sub ArgumentSCestouOtevřePoznámku()
        NaVlákněOken(Sub()
                         ' Spustit prefixes an argument ending in ".rtf" with the user's folder,
                         ' so the program receives the full path of the note written during setup.
                         Dim okno As Form1 = Spustit("Práce/Nákup.rtf")
                         ' Pumps the queued window messages once more before the note's text is
                         ' read.
                         Application.DoEvents()
                         Assert.Contains("Mleko a chleba", okno.rtbox.Text)
                         ' The open note is expected as two separate entries: the group folder and
                         ' the file name.
                         Assert.Equal({"Práce", "Nákup.rtf"}, okno.Skupina_Poznámka)
                     End Sub)
    End Sub

    <Fact>
    Public Sub ArgumentAMenuOtevřouMožnostiUSlotu()
        NaVlákněOken(Sub()
                         Dim okno As Form1 = Nothing
                         Dim výšky As Integer() = Nothing
                         ' Spustit is called inside Zprávy so the answering timer already runs
                         ' when the options window opens. Čekat keeps pumping messages until práce
                         ' has recorded the heights, giving up after 15 seconds.
                         Zprávy("OK", Sub()
                                          okno = Spustit("Zálohování")
                                          Čekat(Function() výšky IsNot Nothing)
                                      End Sub, Sub(m) výšky = {m.bgSlot1.Height, m.bgSlot2.Height, m.bgSlot3.Height})
                         ' With the "Zálohování" argument only the second slot is expected open;
                         ' 32 is the collapsed height that the slot test below also uses.
                         Assert.Equal({32, 497, 32}, výšky)
                         ' Cleared so that the next assertion can only pass on heights measured by
                         ' the second options window.
                         výšky = Nothing
                         Zprávy("OK", Sub() okno.cmiJumplist.PerformClick(), Sub(m) výšky = {m.bgSlot1.Height, m.bgSlot2.Height, m.bgSlot3.Height})
                         ' The jump-list menu item is expected to open only the third slot, at
                         ' 232.
                         Assert.Equal({32, 32, 232}, výšky)
                         ' Once startup has handled the argument, InternCommand is expected to be
                         ' empty.
                         Assert.Equal("", okno.InternCommand)
                         ' Single fails unless the About click shows exactly one message box; its
                         ' text must contain the version.
                         Assert.Contains("Verze 5.3", Zprávy("OK", Sub() okno.cmiOProgramu.PerformClick()).Single())
                     End Sub)
    End Sub

    <Fact>
    Public Sub ArgumentBackupNowSilentZazálohujeTišeASkončí()
        NaVlákněOken(Sub()
                         Dim okno As Form1 = Nothing
                         ' An empty list means no message box appeared; Čekat returns once the
                         ' window has hidden itself, or after 15 seconds.
                         Assert.Empty(Zprávy("OK", Sub()
                                                       okno = Spustit("BackupNowSilent")
                                                       Čekat(Function() Not okno.Visible)
                                                   End Sub))
                         ' Spustit deleted the Backup folder, so the single file found must come
                         ' from this run.
                         Assert.Single(Zálohy())
                         Assert.False(okno.Visible)
                     End Sub)
    End Sub

    <Fact>
    Public Sub KontrolkaPodleStáříZálohy()
        NaVlákněOken(Sub()
                         ' Year * 1000 + DayOfYear * 2.74 is a Double that the assignment rounds
                         ' to Integer; it is written into lstBackup as the current stamp.
                         Dim dnes As Integer = Now.Year * 1000 + Now.DayOfYear * 2.74
                         ' With no lstBackup in set.ini the indicator is expected to be red.
                         Assert.Equal("Red", Spustit("").BackupColor)
                         Assert.Equal("Green", Spustit("", "[General]", "lstBackup=" & dnes).BackupColor)
                         ' A stamp 55 below the current value should give yellow, and one 274
                         ' below should give red.
                         Assert.Equal("Yellow", Spustit("", "[General]", "lstBackup=" & dnes - 55).BackupColor)
                         Assert.Equal("Red", Spustit("", "[General]", "lstBackup=" & dnes - 274).BackupColor)
                     End Sub)
    End Sub

    <Fact>
    Public Sub ZavřeníZazálohujePodlePlánu()
        NaVlákněOken(Sub()
                         Dim dnes As Integer = Now.Year * 1000 + Now.DayOfYear * 2.74
                         ' Each plan gets its own Spustit, which empties the backup folder, so
                         ' every count covers only that plan's close.
                         For Each plán As String In {"always", "never", "red"}
                             ' With today's stamp the indicator is green, so the "red" plan, like
                             ' "never", is expected to leave no backup.
                             Dim okno As Form1 = Spustit("", "[General]", "BackupSHDL=" & plán, "lstBackup=" & dnes)
                             ' Closing must happen without any message box.
                             Assert.Empty(Zprávy("OK", Sub() okno.cmiZavřítProgram.PerformClick()))
                             Assert.False(okno.Visible)
                             Assert.Equal(If(plán = "always", 1, 0), Zálohy().Length)
                         Next
                     End Sub)
    End Sub

    <Fact>
    Public Sub JumplistZNastaveníASeZměnouZnovu()
        NaVlákněOken(Sub()
                         ' The first link takes its title from Item1Name and its argument from
                         ' Item1Path, which is expected wrapped in quotes.
                         Dim okno As Form1 = Spustit("", "[JumpList]", "Item1Name=Práce\Nákup.rtf", "Item1Path=/x/Práce/Nákup.rtf")
                         Dim odkazy = Function() okno.MYjumplist.Tasks.OfType(Of JumpListLink).Select(Function(o) o.Title & " " & o.Arguments).ToList()
                         Assert.Equal("Práce\Nákup.rtf ""/x/Práce/Nákup.rtf""", odkazy()(0))
                         ' Besides the links from set.ini, a task titled BackupNow with the
                         ' argument BackupNow is expected.
                         Assert.Contains("BackupNow BackupNow", odkazy())
                         ' The [JumpList] section is the last one in the file, so appended lines
                         ' belong to it.
                         File.AppendAllLines(Složka & "set.ini", {"Item2Name=Druhá", "Item2Path=/x/Druhá.rtf"})
                         ' Writing "1" to ZapisJL is what makes the window rebuild the list from
                         ' the changed set.ini.
                         okno.ZapisJL.Text = "1"
                         Assert.Equal("Druhá ""/x/Druhá.rtf""", odkazy()(1))
                     End Sub)
    End Sub

    <Fact>
    Public Sub AktualizaceZMístníhoServeruANedostupná()
        NaVlákněOken(Sub()
                         ' Port 0 makes the system pick a free port. The listener is stopped only
                         ' to free that port for the HttpListener below.
                         Dim volný As New Sockets.TcpListener(IPAddress.Loopback, 0)
                         volný.Start()
                         Dim adresa As String = "http://127.0.0.1:" & CType(volný.LocalEndpoint, IPEndPoint).Port & "/"
                         volný.Stop()
                         Using server As New HttpListener
                             server.Prefixes.Add(adresa)
                             server.Start()
                             ' Answers exactly two requests and then ends. It sends "9.9" for one
                             ' fixed path and an empty body for any other. KeepAlive is off, so
                             ' each request closes its own connection.
                             Dim obsluha As Threading.Tasks.Task = Threading.Tasks.Task.Run(Sub()
                                                                                                 For i = 1 To 2
                                                                                                     Dim dotaz As HttpListenerContext = server.GetContext()
                                                                                                     dotaz.Response.KeepAlive = False
                                                                                                     Dim obsah As Byte() = Text.Encoding.UTF8.GetBytes(If(dotaz.Request.Url.AbsolutePath = "/gmym50.html", "9.9", ""))
                                                                                                     dotaz.Response.OutputStream.Write(obsah, 0, obsah.Length)
                                                                                                     dotaz.Response.Close()
                                                                                                 Next
                                                                                             End Sub)
                             ' The Web setting points the program's version check at the local
                             ' server.
                             Dim okno As Form1 = Spustit("", "[General]", "Web=" & adresa)
                             Čekat(Function() okno.HbtnAktualizace.Visible Or okno.HbtnAktualNelze.Visible)
                             Assert.True(okno.HbtnAktualizace.Visible)
                             Assert.False(okno.HbtnAktualNelze.Visible)
                             ' netverze holds the body served for the version path.
                             Assert.Equal("9.9", okno.netverze)
                             ' The menu click starts bgwAktualizaceAktivac; Čekat pumps messages
                             ' until the worker is idle, while the timer answers its message box
                             ' and records the text.
                             Dim hlášky As List(Of String) = Zprávy("OK", Sub()
                                                                               okno.cmiAktualizace.PerformClick()
                                                                               Čekat(Function() Not okno.bgwAktualizaceAktivac.IsBusy)
                                                                           End Sub)
                             Assert.Equal({"Je k dispozici nová verze 9.9"}, hlášky)
                         End Using
                         ' Port 1 on loopback is expected to have no listener, so the check should
                         ' fail and show the "cannot update" button.
                         Dim nedostupné As Form1 = Spustit("", "[General]", "Web=http://127.0.0.1:1/")
                         Čekat(Function() nedostupné.HbtnAktualizace.Visible Or nedostupné.HbtnAktualNelze.Visible)
                         Assert.True(nedostupné.HbtnAktualNelze.Visible)
                         Assert.False(nedostupné.HbtnAktualizace.Visible)
                     End Sub)
    End Sub

    <Fact>
    Public Sub SlotSeSbalíARozbalíAIkonaVrátíOkno()
        NaVlákněOken(Sub()
                         Dim okno As Form1 = Spustit("")
                         ' The first click collapses the slot to 32 and the second restores its
                         ' 200 height.
                         okno.hbtnSlot1.PerformClick()
                         Assert.Equal(32, okno.bgSlot1.Height)
                         okno.hbtnSlot1.PerformClick()
                         Assert.Equal(200, okno.bgSlot1.Height)
                         Assert.True(okno.niNotify.Visible AndAlso okno.niNotify.Icon IsNot Nothing)
                         okno.WindowState = FormWindowState.Minimized
                         ' NotifyIcon.OnClick is not public, so reflection calls it to raise Click
                         ' as a user click would; the window should come back from minimized.
                         GetType(NotifyIcon).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(okno.niNotify, {EventArgs.Empty})
                         Assert.Equal(FormWindowState.Normal, okno.WindowState)
                     End Sub)
    End Sub

    <Fact>
    Public Sub AktivaceVedeNaStránkuAneměníStav()
        NaVlákněOken(Sub()
                         Dim okno As Form1 = Spustit("")
                         ' The activation click is expected to set aktivováno.
                         okno.cmiAktivace.PerformClick()
                         Assert.True(okno.aktivováno)
                     End Sub)
    End Sub

End Class
