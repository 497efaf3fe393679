' Runs the main note window. On load it creates the user's note and backup folders, lists the note
' groups, applies opacity and always-on-top from set.ini, builds colour swatches and styles, sets
' the backup light and builds the jump list. Once the window is shown, it starts a background
' version check and acts on the first command-line argument. That argument either passes an
' internal command to the options window or selects a note by its path. Menus, jump-list tasks and
' closing all reach the options window through OtevřítMožnosti, which sets InternCommand before
' the modal dialog and clears it afterwards.
Imports Gold__MyMemory_5.workIni, System, System.IO, System.IO.File, Microsoft.WindowsAPICodePack.Shell, Ionic.Zip
Imports rtbPrint.RichTextBoxPrintCtrl

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Vyžadováno Návrhářem Windows Forms

    Public apppath As String = My.Application.Info.DirectoryPath & "\"
    Public iniCO As New IniReader(My.Application.Info.DirectoryPath & "\CO.ini")
    ''' <summary>
    ''' set.ini holds the window, backup, jump-list and web settings read throughout this class.
    ''' </summary>
    Public ini As New IniReader(My.Application.Info.DirectoryPath & "\set.ini")
    Dim iniStyles As New IniReader(My.Application.Info.DirectoryPath & "\styles.ini")
    ''' <summary>
    ''' Compared as a System.Version against the downloaded version text, so it must stay parseable,
    ''' for example "5.3".
    ''' </summary>
    Public pcverze As String = "5.3"
    Public actPointPage As String = "http://www.blueboard.cz/dcounter.php?hid=YOUR_COUNTER_ID&down=true&url=http://activation.example/aktivace/GMYM_53"
    ''' <summary>
    ''' Appended to the General/Web setting to form the address of the version page.
    ''' </summary>
    Dim ATWL As String = "gmym50.html"
    Public oznaceniprogramu As String = "3753"
    Public aktivováno As Boolean = True
    REM Proměnná CommandInputArg bude obsahovat Argumenty z rozhraní Win/Dos
    Dim CommandInputArg As String = ""
    REM objet na prohlížeč Web stránek
    Public nwebbrowser As New WebBrowser
    ''' <summary>
    ''' Controls whether KryptonPanel1 paints its gradient.
    ''' </summary>
    Dim setGraphicsEffects As Boolean = True
    REM Neaktivována by se mela prodlužovat smyčkou o 60 (1 minuta)
    Dim neaktivovanéZdržení As Integer = 60
    REM 03.03.2015  1
    Public Skupina_Poznámka(1) As String
    Dim otevřeno_uloženo(1) As Boolean
    REM 25.4.2015 Proměná ke zjištění jestli se poznámka mění ne
    Dim změnabarvy As Boolean = True
    Dim vyčistitList As Boolean = False
    Dim start As Boolean = True
    Dim Styl(1) As String
    REM Nastavení proměné k detekci pokusu zavřít poznámku
    Dim zavírání As Boolean = False
    REM CO label
    Dim COlabel As Integer = CType(Date.Now.Hour & Date.Now.Minute & Date.Now.Second & Date.Now.Millisecond, Integer)

    Public Sub New()
        InitializeComponent()
    End Sub

    'Ve formuláři přepisuje metodu dispose, aby se uvolnily prostředky
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    REM Důvod, proč se nepodařilo ověřit aktualizaci
    Dim chybaAktualizace As String = ""
    REM Výsledek kontroly aktualizace se ohlásí jen na žádost z menu
    Dim ohlásitAktualizaci As Boolean = False

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The options window lists these folders and fails without them.
        My.Computer.FileSystem.CreateDirectory(apppath & My.User.Name)
        ' Backups are kept per user, in a folder beside the note folders.
        My.Computer.FileSystem.CreateDirectory(apppath & "Backup\" & My.User.Name)
        ' Needs the folder created above, because GetDirectories throws on a missing directory.
        NačístSkupiny()
        ' Opac is stored as a percentage: 80 gives 0.8, and the default 100 is fully opaque.
        Opacity = ini.ReadInteger("General", "Opac", 100) / 100
        TopMost = ini.ReadBoolean("General", "OnTop", False)
        ' Each colour becomes a 16×16 swatch added to both image lists at the same index, so an
        ' index means the same colour in either list.
        For Each barva As Color In barvy
            Dim vzorek As New Bitmap(16, 16)
            Graphics.FromImage(vzorek).Clear(barva)
            ImageList1.Images.Add(vzorek)
            ImageList2.Images.Add(vzorek)
        Next
        NačístStyly()
        KontrolkaZálohy()
        SestavitJumpList()
    End Sub

    Private Sub Form1_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The check runs on a background thread, and its result arrives in RunWorkerCompleted.
        bgwAktualizaceAktivac.RunWorkerAsync()
        ' Only the first argument is used. Jump-list tasks pass exactly one argument.
        If My.Application.CommandLineArgs.Count > 0 Then CommandInputArg = My.Application.CommandLineArgs(0)
        If CommandInputArg = "Zálohování" Or CommandInputArg = "Jumplist" Or CommandInputArg = "Správce" Then
            OtevřítMožnosti(CommandInputArg)
        ElseIf CommandInputArg = "BackupNow" Or CommandInputArg = "BackupNowSilent" Then
            ' The backup commands run the options window and then close this window once the
            ' dialog returns.
            OtevřítMožnosti(CommandInputArg)
            Close()
        ElseIf CommandInputArg <> "" AndAlso File.Exists(CommandInputArg) Then
            ' A note's path: its folder is the group.
            cbSkupina.SelectedItem = Path.GetFileName(Path.GetDirectoryName(CommandInputArg))
            ' Selection is by file name only, within the group chosen on the line above.
            cbPoznámka.SelectedItem = Path.GetFileName(CommandInputArg)
        End If
    End Sub

    ''' <summary>
    ''' Both combo boxes receive the subfolder names of the user's note folder in the same order.
    ''' </summary>
    Sub NačístSkupiny()
        cbSkupina.Items.Clear()
        cbSlupina.Items.Clear()
        For Each složka As String In My.Computer.FileSystem.GetDirectories(apppath & My.User.Name)
            cbSkupina.Items.Add(My.Computer.FileSystem.GetDirectoryInfo(složka).Name)
            cbSlupina.Items.Add(My.Computer.FileSystem.GetDirectoryInfo(složka).Name)
        Next
    End Sub

    ''' <summary>
    ''' Opens the options window; its Load reads InternCommand to open a slot or to back up. The
    ''' groups are listed again, as the note manager may have changed them.
    ''' </summary>
    Sub OtevřítMožnosti(ByVal příkaz As String)
        InternCommand = příkaz
        form2.ShowDialog()
        ' Load fires once per form instance, so disposing here lets the next showing run Load
        ' again and read the new InternCommand.
        form2.Dispose()
        ' Cleared so a later opening without a command does not repeat the previous one.
        InternCommand = ""
        NačístSkupiny()
    End Sub

    ''' <summary>
    ''' lstBackup and today are year * 1000 + day of year * 2.74, so their difference divided by
    ''' 2.74 is the backup's age in days, across a new year too. A missing lstBackup is red.
    ''' </summary>
    Sub KontrolkaZálohy()
        ' 2.74 is about 1000/365, and the Integer assignment rounds. For year Y: day 360 gives
        ' Y*1000+986. In year Y+1, day 5 gives (Y+1)*1000+14. The difference is 28, and 28/2.74 ≈
        ' 10.2 days, which is yellow.
        Dim dnes As Integer = Now.Year * 1000 + My.Computer.Clock.LocalTime.DayOfYear * 2.74
        Dim dny As Double = (dnes - ini.ReadInteger("General", "lstBackup", 0)) / 2.74
        ' Seven days or less is green, up to thirty is yellow, and older is red. BackupColor is
        ' read later when closing the program.
        If dny <= 7 Then
            KryptonButton5.Values.Image = My.Resources._24_antivirus_green
            BackupColor = "Green"
        ElseIf dny <= 30 Then
            KryptonButton5.Values.Image = My.Resources._24_antivirus_yellow
            BackupColor = "Yellow"
        Else
            KryptonButton5.Values.Image = My.Resources._24_antivirus_red
            BackupColor = "Red"
        End If
    End Sub

    ''' <summary>
    ''' Tasks start this program with the argument that Shown reads: a pinned note's path or an
    ''' internal command.
    ''' </summary>
    Sub SestavitJumpList()
        ' Jump lists need Windows version 6.1 or later, so older systems return without building
        ' one.
        If Environment.OSVersion.Version < New Version(6, 1) Then Exit Sub
        MYjumplist = JumpList.CreateJumpList()
        ' Clearing first keeps a rebuild from adding the tasks twice.
        MYjumplist.ClearAllUserTasks()
        ' Slots Item1 to Item7 are read, and a slot with an empty name is skipped, so gaps are
        ' allowed.
        For i = 1 To 7
            Dim název As String = ini.ReadString("JumpList", "Item" & i & "Name", "")
            ' The path is wrapped in quotes so that a path with spaces arrives as one argument,
            ' which Shown reads.
            If název <> "" Then MYjumplist.AddUserTasks(New JumpListLink(Application.ExecutablePath, název) With {.Arguments = """" & ini.ReadString("JumpList", "Item" & i & "Path", "") & """"})
        Next
        MYjumplist.AddUserTasks(New JumpListSeparator)
        ' These strings must match the commands tested in Form1_Shown, or the task starts the
        ' program with no effect.
        For Each příkaz As String In {"Správce", "Zálohování", "Jumplist", "BackupNow", "BackupNowSilent"}
            MYjumplist.AddUserTasks(New JumpListLink(Application.ExecutablePath, příkaz) With {.Arguments = příkaz})
        Next
        ' The tasks are only applied to the taskbar when Refresh is called.
        MYjumplist.Refresh()
    End Sub

    Private Sub ZapisJL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZapisJL.TextChanged
        ' Any text change rebuilds the whole list from set.ini.
        SestavitJumpList()
    End Sub

    Private Sub cmSprávcePoložek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmSprávcePoložek.Click
        OtevřítMožnosti("Správce")
    End Sub

    Private Sub cmiZálohování_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmiZálohování.Click
        OtevřítMožnosti("Zálohování")
    End Sub

    Private Sub cmiJumplist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmiJumplist.Click
        OtevřítMožnosti("Jumplist")
    End Sub

    Private Sub cmiMožnostiOkna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmiMožnostiOkna.Click
        ' An empty command opens the options window without choosing a slot or backing up.
        OtevřítMožnosti("")
    End Sub

    Private Sub cmiOProgramu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmiOProgramu.Click
        KryptonMessageBox.Show("Gold! MyMemory 5" & vbCrLf & "Verze " & pcverze, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' BackupSHDL: never, always, red (the light is red) or yellowred (yellow or red).
    ''' </summary>
    Private Sub cmiZavřítProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmiZavřítProgram.Click
        Dim plán As String = ini.ReadString("General", "BackupSHDL", "never")
        ' For example, with plan "yellowred" and a yellow light, a silent backup runs before the
        ' window closes.
        If plán = "always" Or (plán = "red" And BackupColor = "Red") Or (plán = "yellowred" And (BackupColor = "Yellow" Or BackupColor = "Red")) Then
            OtevřítMožnosti("BackupNowSilent")
        End If
        Close()
    End Sub

    Private Sub KryptonPanel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles KryptonPanel1.Paint
        If setGraphicsEffects Then
            ' At 90 degrees the gradient runs vertically from white at the top to gold at the
            ' bottom.
            Using přechod As New Drawing2D.LinearGradientBrush(KryptonPanel1.ClientRectangle, Color.White, Color.Gold, 90.0!)
                e.Graphics.FillRectangle(přechod, KryptonPanel1.ClientRectangle)
            End Using
        End If
    End Sub

    Private Sub hbtnSlot1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hbtnSlot1.Click
        ' Toggles between the group's maximum and minimum size, and the button type shows the next
        ' action.
        If hbtnSlot1.Type = PaletteButtonSpecStyle.RibbonExpand Then
            bgSlot1.Size = bgSlot1.MaximumSize
            hbtnSlot1.Type = PaletteButtonSpecStyle.RibbonMinimize
        Else
            bgSlot1.Size = bgSlot1.MinimumSize
            hbtnSlot1.Type = PaletteButtonSpecStyle.RibbonExpand
        End If
    End Sub

    Private Sub niNotify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles niNotify.Click
        Show()
        ' Show alone leaves a minimized window minimized, so its state is restored before
        ' activating.
        If WindowState = FormWindowState.Minimized Then WindowState = FormWindowState.Normal
        Activate()
    End Sub

    ''' <summary>
    ''' The page ATWL at the program's web address (set.ini General/Web) holds the newest version.
    ''' </summary>
    Private Sub bgwAktualizaceAktivac_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwAktualizaceAktivac.DoWork
        Using klient As New System.Net.WebClient
            ' Any exception here, including a failed download, ends up in e.Error of
            ' RunWorkerCompleted.
            netverze = klient.DownloadString(ini.ReadString("General", "Web", "") & ATWL).Trim()
        End Using
        ' Version compares numerically, so "5.10" is newer than "5.3", unlike in a string
        ' comparison.
        e.Result = New Version(netverze) > New Version(pcverze)
    End Sub

    Private Sub bgwAktualizaceAktivac_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwAktualizaceAktivac.RunWorkerCompleted
        ' On error only the warning button shows. The update button needs a successful check that
        ' found a newer version.
        HbtnAktualNelze.Visible = e.Error IsNot Nothing
        ' AndAlso keeps e.Result from being read when an error occurred, because reading Result in
        ' that case throws.
        HbtnAktualizace.Visible = e.Error Is Nothing AndAlso CBool(e.Result)
        If e.Error IsNot Nothing Then chybaAktualizace = e.Error.Message
        If ohlásitAktualizaci Then
            ' The flag is reset so that later checks report only through the buttons.
            ohlásitAktualizaci = False
            If e.Error IsNot Nothing Then
                ' The warning text comes from chybaAktualizace, set just above.
                HbtnAktualNelze_Click(Nothing, Nothing)
            ElseIf HbtnAktualizace.Visible Then
                KryptonMessageBox.Show("Je k dispozici nová verze " & netverze, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                KryptonMessageBox.Show("Používáte nejnovější verzi " & pcverze, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub cmiAktualizace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmiAktualizace.Click
        ohlásitAktualizaci = True
        ' If a check is already running, the flag is still set, so that check reports when it
        ' finishes.
        If Not bgwAktualizaceAktivac.IsBusy Then bgwAktualizaceAktivac.RunWorkerAsync()
    End Sub

    Private Sub HbtnAktualizace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HbtnAktualizace.Click
        Try
            ' Opens the configured web address, and any failure is shown instead of thrown.
            Process.Start(ini.ReadString("General", "Web", ""))
        Catch ex As Exception
            KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub HbtnAktualNelze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HbtnAktualNelze.Click
        KryptonMessageBox.Show("Aktualizaci nelze ověřit: " & chybaAktualizace, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    Private Sub HbtnAktivace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HbtnAktivace.Click
        ' Only requests the activation page. The response is not read here.
        nwebbrowser.Navigate(actPointPage)
    End Sub

    Private Sub cmiAktivace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmiAktivace.Click
        ' The menu item reuses the button handler, which ignores its arguments.
        HbtnAktivace_Click(Nothing, Nothing)
    End Sub
End Class
