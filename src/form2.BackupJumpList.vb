' Handles this form's note-backup and jump-list settings: renaming a note, zipping the user's note
' folder into a timestamped backup, browsing and restoring backups, and editing JumpList entries
' in the ini store. Backup flow runs from ButtonSpecHeaderGroup5_Click (create zip) to
' sestaveníZáloh (list zips) to listZálohy_SelectedIndexChanged (extract into Backup\Temp and list
' "group\file" items) to cbBackupSkPo_SelectedIndexChanged (preview) and KryptonButton8_Click
' (copy back). The shared Backup\Temp folder links these steps, so a preview or restore only works
' after a backup has been selected and extracted. Jump-list handlers turn the trackbar value into
' an ini slot number and then refresh the preview label.
Imports System.IO
Imports Ionic.Zip
Imports ComponentFactory.Krypton.Toolkit


Partial Public Class form2
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private Sub KryptonButton5_Click(sender As Object, e As EventArgs) Handles KryptonButton5.Click
        ' Both the selected note and the new name are required; Or evaluates both sides, which is
        ' harmless here because they are plain Text reads.
        If cbPoznámka.Text = "" Or tbNewPozName.Text = "" Then
            KryptonMessageBox.Show("Nejprve vyberte poznámku a zvolte nový název", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Try
                ' RenameFile takes only the new file name, not a path, so the note stays in its
                ' group folder; ".rtf" is appended, so the user types the name without an
                ' extension.
                My.Computer.FileSystem.RenameFile(apppath & "\" & My.User.Name & "\" & cbSkupina.Text & "\" & cbPoznámka.Text, tbNewPozName.Text & ".rtf")
                KryptonMessageBox.Show("Hotovo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                tbNewPozName.Text = ""
                ' The list is rebuilt only after a successful rename, so a failed rename leaves
                ' the current display as it was.
                sestavení()
            Catch ex As Exception
                KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub ButtonSpecHeaderGroup5_Click(sender As Object, e As EventArgs) Handles ButtonSpecHeaderGroup5.Click
        ' Refresh forces the wait cursor to paint before the zip work blocks the UI thread.
        Cursor = Cursors.WaitCursor
        Refresh()
        Try
            'Vytvoření složky uživatel, pokud neexistuje - pokud je pokus o vytvoření, ale skupina existuje, nestane se nic, jak je uvedeno v apiReferenci MS
            Try
                My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\" & My.User.Name)
            Catch ex As Exception
            End Try

            'Vytvoření záloh

            Using zipfil As ZipFile = New ZipFile()
                Dim ZipName As String = ""

                ' AddDirectory puts the folder's contents at the archive root, so extracting later
                ' gives group subfolders directly under Temp, which is what the two-level scan in
                ' listZálohy_SelectedIndexChanged expects.
                zipfil.AddDirectory(My.Application.Info.DirectoryPath & "\" & My.User.Name)

                zipfil.CompressionLevel = Ionic.Zlib.CompressionLevel.BestSpeed 'pokus o zátěž (méně komprimovaný ZIP soubor rychleji protéká sítí)
                ' The name is built from unpadded date and time parts plus milliseconds, e.g. hour
                ' 9, minute 5, second 7, millisecond 42 gives "9-5-7-42", so two backups made in
                ' the same second still get different names.
                ZipName = "\" & Now.Year & "." & Now.Month & "." & Now.Day & " " & Now.Hour & "-" & Now.Minute & "-" & Now.Second & "-" & Now.Millisecond & ".zip"
                ZipName = My.Application.Info.DirectoryPath & "\Backup\" & My.User.Name & ZipName.Replace(":", "-")
                ' The per-user Backup folder is created, including any missing parents, just
                ' before Save, so the zip can be written on the first run.
                My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\Backup\" & My.User.Name)

                zipfil.Save(ZipName)
            End Using

            ' The green icon and BackupColor are set only after Save returns, so they reflect a
            ' completed backup.
            Form1.KryptonButton5.Values.Image = My.Resources._24_antivirus_green

            Form1.BackupColor = "Green"

            ' The Double product is rounded when it is assigned to Integer, e.g. day of year 100
            ' adds 274 to Year*1000.
            Dim lstBackupNumber As Integer = Now.Year * 1000 + My.Computer.Clock.LocalTime.DayOfYear * 2.74

            ini.Write("General", "lstBackup", lstBackupNumber)

            ' In "BackupNowSilent" mode the success message is skipped, and in the Catch below
            ' both the red icon and the error message are skipped too.
            If Not Form1.InternCommand = "BackupNowSilent" Then
                KryptonMessageBox.Show("Záloha vytvořena", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            If Not Form1.InternCommand = "BackupNowSilent" Then
                Form1.KryptonButton5.Values.Image = My.Resources._24_antivirus_red
                KryptonMessageBox.Show("Vyskytla se chyba při vytváření záložního souboru: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End Try

        ' The list is rebuilt whether the backup succeeded or failed.
        sestaveníZáloh()

        Cursor = Cursors.Default

    End Sub
    Sub sestaveníZáloh() 'vytvořit nabídku pro výběr skupiny
        listZálohy.Items.Clear()
        ' GetFiles is called again on every pass, and the Backup\<user> folder must exist,
        ' otherwise GetFiles throws and nothing here catches it.
        For i = 1 To My.Computer.FileSystem.GetFiles(My.Application.Info.DirectoryPath & "\Backup\" & My.User.Name).Count
            listZálohy.Items.Add(My.Computer.FileSystem.GetFileInfo(My.Computer.FileSystem.GetFiles(My.Application.Info.DirectoryPath & "\Backup\" & My.User.Name)(i - 1)).Name)
        Next
    End Sub

    Private Sub KryptonButton7_Click(sender As Object, e As EventArgs) Handles KryptonButton7.Click
        ' Passing Nothing works because the backup handler ignores sender and e.
        ButtonSpecHeaderGroup5_Click(Nothing, Nothing)
    End Sub


    Private Sub listZálohy_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listZálohy.SelectedIndexChanged
        Cursor = Cursors.WaitCursor
        Refresh()

        'vyma záloh
        Try
            ' Emptying Temp first ensures the combo lists only the files of the chosen backup;
            ' errors are ignored, for example when Temp does not exist yet.
            My.Computer.FileSystem.DeleteDirectory(My.Application.Info.DirectoryPath & "\Backup\Temp\", FileIO.DeleteDirectoryOption.DeleteAllContents)
        Catch ex As Exception
        End Try

        Try
            My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\Backup\Temp\")
        Catch ex As Exception
        End Try

        Dim path As String = My.Application.Info.DirectoryPath & "\Backup\" & My.User.Name & "\" & listZálohy.Text
        Dim ExtractPath As String = My.Application.Info.DirectoryPath & "\Backup\Temp\"

        Try
            Using zippy As ZipFile = ZipFile.Read(path)
                For Each entry As ZipEntry In zippy
                    Try
                        ' Each entry is extracted on its own, so a failing entry shows a message
                        ' and the loop goes on with the rest.
                        entry.Extract(ExtractPath, ExtractExistingFileAction.OverwriteSilently)
                    Catch ex As Exception
                        KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Next
            End Using

        Catch ex As Exception
            ' This outer handler catches failures to open or read the archive itself.
            KryptonMessageBox.Show("Chyba: Přízaz v tuto chvíli nelze provést """ & ex.Message & """", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Refresh()

        Dim adresář As String = ""
        cbBackupSkPo.Items.Clear()
        ' Only files one level inside Temp's subfolders are listed, as "group\file"; the same
        ' string is later appended to both the Temp path and the user's note path.
        For i = 1 To My.Computer.FileSystem.GetDirectories(My.Application.Info.DirectoryPath & "\Backup\Temp\").Count
            adresář = My.Computer.FileSystem.GetDirectoryInfo(My.Computer.FileSystem.GetDirectories(My.Application.Info.DirectoryPath & "\Backup\Temp\")(i - 1)).Name
            For c = 1 To My.Computer.FileSystem.GetFiles(My.Application.Info.DirectoryPath & "\Backup\Temp\" & adresář).Count
                Dim soubor As String = My.Computer.FileSystem.GetFileInfo(My.Computer.FileSystem.GetFiles(My.Application.Info.DirectoryPath & "\Backup\Temp\" & adresář)(c - 1)).Name
                cbBackupSkPo.Items.Add(adresář & "\" & soubor)
            Next
        Next
        Refresh()
        Cursor = Cursors.Default

        ' The preview is cleared because it may show a file from the previously selected backup.
        rtbNáhled.Text = ""

    End Sub

    Private Sub cbBackupSkPo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbBackupSkPo.SelectedIndexChanged
        ' Hiding the box while loading and zooming avoids visible redraws.
        rtbNáhled.Visible = False
        Try
            rtbNáhled.LoadFile(My.Application.Info.DirectoryPath & "\Backup\Temp\" & cbBackupSkPo.Text, RichTextBoxStreamType.RichText)
        Catch ex As Exception
            ' A file that cannot be loaded as RTF leaves an empty preview instead of an error.
            rtbNáhled.Text = ""
        End Try

        ' Setting 1 first means the 0.7 assignment always differs from the current value, so the
        ' reduced zoom is applied to the newly loaded content.
        rtbNáhled.ZoomFactor = 1
        rtbNáhled.ZoomFactor = 0.7
        rtbNáhled.Visible = True
    End Sub

    Private Sub KryptonButton8_Click(sender As Object, e As EventArgs) Handles KryptonButton8.Click
        ' An exact, case-sensitive string comparison against the group and note that Form1 holds
        ' open.
        If Form1.Skupina_Poznámka(0) & "\" & Form1.Skupina_Poznámka(1) = cbBackupSkPo.Text Then
            KryptonMessageBox.Show("Nelze obnovit poznámku, kterou máte v hlavním okně otevřenou", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim target As String = My.Application.Info.DirectoryPath & "\" & My.User.Name & "\" & cbBackupSkPo.Text
            ' Confirmation is asked only when a note would be overwritten; both branches copy with
            ' overwrite set to True.
            If My.Computer.FileSystem.FileExists(target) = True Then
                If KryptonMessageBox.Show("Existující poznámka " & cbBackupSkPo.Text & " bude přepsána. Chcete pokračovat?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Try
                        My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\Backup\Temp\" & cbBackupSkPo.Text, target, True)
                        KryptonMessageBox.Show("Hotovo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Catch ex As Exception
                        KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                End If
            Else
                Try
                    My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\Backup\Temp\" & cbBackupSkPo.Text, target, True)
                    KryptonMessageBox.Show("Hotovo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Catch ex As Exception
                    KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End If
    End Sub

    Private Sub KryptonButton9_Click(sender As Object, e As EventArgs) Handles KryptonButton9.Click
        If listZálohy.Text = "" Then
            KryptonMessageBox.Show("Nejprve vyberte zálohu, kterou chcete odstranit", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            If KryptonMessageBox.Show("Opravdu chcete odstraniz zvolenou zálohu poznámek?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Try
                    My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\Backup\" & My.User.Name & "\" & listZálohy.Text)
                    ' The list is rebuilt before the success message, so the deleted zip is
                    ' already gone from the list when the message appears.
                    sestaveníZáloh()
                    KryptonMessageBox.Show("Hotovo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Catch ex As Exception
                    KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End If
    End Sub

    Private Sub cbJumpSku_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbJumpSku.SelectedIndexChanged
        cbJumpPoz.Items.Clear()
        ' Fills the note combo with the file names, extensions included, of the chosen group
        ' folder.
        For i = 1 To My.Computer.FileSystem.GetFiles(apppath & "\" & My.User.Name & "\" & cbJumpSku.Text).Count
            cbJumpPoz.Items.Add(My.Computer.FileSystem.GetFileInfo(My.Computer.FileSystem.GetFiles(apppath & "\" & My.User.Name & "\" & cbJumpSku.Text)(i - 1)).Name)
        Next

    End Sub

    Private Sub KryptonButton10_Click(sender As Object, e As EventArgs) Handles KryptonButton10.Click
        ' The slot is 8 minus the trackbar value, e.g. value 1 addresses Item7 and value 7
        ' addresses Item1; all four keys of that slot are removed.
        ini.DeleteKey("JumpList", "Item" & 8 - KryptonTrackBar1.Value & "Name")

        ini.DeleteKey("JumpList", "Item" & 8 - KryptonTrackBar1.Value & "Sek")
        ini.DeleteKey("JumpList", "Item" & 8 - KryptonTrackBar1.Value & "Poz")
        ini.DeleteKey("JumpList", "Item" & 8 - KryptonTrackBar1.Value & "Path")
        ' Writes the current millisecond into Form1.ZapisJL, so its text usually changes after
        ' each JumpList edit.
        Form1.ZapisJL.Text = Now.Millisecond()
        lblJumpNáhled.Text = "Náhled položek JumListu:"
        ' Rebuilds the label from slots 1 to 7, showing "-" for a slot with no Name key; an
        ' exception stops the listing at that slot.
        For i = 1 To 7
            Try
                lblJumpNáhled.Text = lblJumpNáhled.Text & vbNewLine & i & ": " & ini.ReadString("JumpList", "Item" & i & "Name", "-")
            Catch ex As Exception
                Exit For
            End Try
        Next
        NáhledPoložekJL()
        KryptonMessageBox.Show("Položka by měla být smazána", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub KryptonButton11_Click(sender As Object, e As EventArgs) Handles KryptonButton11.Click
        If cbJumpPoz.Text = "" Then
            KryptonMessageBox.Show("Nejprve vyberte poznámku, kterou chcete připojit", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' Writes the four keys of the slot: Name as "group\file", Path as the full file path,
            ' and the group and note separately.
            ini.Write("JumpList", "Item" & 8 - KryptonTrackBar1.Value & "Name", cbJumpSku.Text & "\" & cbJumpPoz.Text)
            ini.Write("JumpList", "Item" & 8 - KryptonTrackBar1.Value & "Path", apppath & "\" & My.User.Name & "\" & cbJumpSku.Text & "\" & cbJumpPoz.Text)
            ini.Write("JumpList", "Item" & 8 - KryptonTrackBar1.Value & "Sek", cbJumpSku.Text)
            ini.Write("JumpList", "Item" & 8 - KryptonTrackBar1.Value & "Poz", cbJumpPoz.Text)
            Form1.ZapisJL.Text = Now.Millisecond()
            NáhledPoložekJL()
            KryptonMessageBox.Show("Položka by měla být přidána", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub ButtonSpecAny1_Click(sender As Object, e As EventArgs) Handles ButtonSpecAny1.Click
        ' Reuses the add handler, which does not read its arguments.
        KryptonButton11_Click(Nothing, Nothing)
    End Sub


    Private Sub KryptonGroupBox11_Paint(sender As Object, e As PaintEventArgs) Handles KryptonGroupBox11.Paint

    End Sub

    Private Sub KryptonRadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButton4.CheckedChanged
        ' CheckedChanged also fires when a button becomes unchecked, so each of these handlers
        ' writes its value on both transitions.
        ini.Write("General", "BackupSHDL", "never")
    End Sub

    Private Sub KryptonRadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButton1.CheckedChanged
        ini.Write("General", "BackupSHDL", "always")
    End Sub

    Private Sub KryptonRadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButton2.CheckedChanged
        ini.Write("General", "BackupSHDL", "red")
    End Sub

    Private Sub KryptonRadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles KryptonRadioButton3.CheckedChanged
        ini.Write("General", "BackupSHDL", "yellowred")
    End Sub

    Private Sub KryptonButton12_Click(sender As Object, e As EventArgs) Handles KryptonButton12.Click
        Try
            ' Starting a folder path opens it in the shell's file browser.
            Process.Start(My.Application.Info.DirectoryPath & "\Backup\" & My.User.Name)
        Catch ex As Exception
            'vysypat eventuální chybu
        End Try
    End Sub


End Class
