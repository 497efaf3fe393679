' Manages a per-user notes store in which each subdirectory under apppath and the user name is a
' section and each file inside it is a rich-text note. The form also holds collapsible panels
' whose header buttons resize them and then call AutoScrollBar to fit the window. On load,
' Form1.InternCommand either opens one panel or runs a backup with the form hidden and closes it
' at once. Every change to the file system ends with sestavení, which refills the combo boxes from
' the directories so the lists match the disk.
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class form2
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' PozavíráníHeaderů runs first so that every panel starts collapsed before the command opens
    ''' exactly one of them.
    ''' </summary>
    Private Sub form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            'resetování zobrazení
            PozavíráníHeaderů()
            'kontrola vnitřních příkazů jumplistu
            If Form1.InternCommand = "Zálohování" Then
                bgSlot2.Size = bgSlot2.MaximumSize
                hbtnSlot2.Type = PaletteButtonSpecStyle.RibbonMinimize
            ElseIf Form1.InternCommand = "Jumplist" Then
                bgSlot3.Size = bgSlot3.MaximumSize
                hbtnSlot3.Type = PaletteButtonSpecStyle.RibbonMinimize
            ElseIf Form1.InternCommand = "Správce" Then
                bgSlot1.Size = bgSlot1.MaximumSize
                hbtnSlot1.Type = PaletteButtonSpecStyle.RibbonMinimize
            ElseIf Form1.InternCommand = "BackupNow" Then
                ' Opacity 0 keeps the form invisible while the backup handler runs, and Exit Sub
                ' skips the settings and list building below because the form is closing anyway.
                Me.Opacity = 0
                ButtonSpecHeaderGroup5_Click(Nothing, Nothing)
                Me.Close() : Exit Sub
            ElseIf Form1.InternCommand = "BackupNowSilent" Then
                Me.Opacity = 0
                ButtonSpecHeaderGroup5_Click(Nothing, Nothing)
                Me.Close() : Exit Sub
            End If
            'nastavení viditelnosti formuláře
            Opacity = ini.ReadInteger("General", "Opac", 100) / 100
            TopMost = ini.ReadBoolean("General", "OnTop", False)
            'sestavení správce sekcí
            sestavení()
            'sestavení zálohovacího komponentu
            sestaveníZáloh()
            'náhledy položek jumplistu
            NáhledPoložekJL()
            'vyčtení výchozí hodnoty kontextu
            If ini.ReadString("General", "BackupSHDL", "never") = "never" Then
                KryptonRadioButton4.Checked = True
            ElseIf ini.ReadString("General", "BackupSHDL", "never") = "always" Then
                KryptonRadioButton1.Checked = True
            ElseIf ini.ReadString("General", "BackupSHDL", "never") = "red" Then
                KryptonRadioButton2.Checked = True
            ElseIf ini.ReadString("General", "BackupSHDL", "never") = "yellowred" Then
                KryptonRadioButton3.Checked = True
            End If
    End Sub

    ''' <summary>
    ''' Each header button's Type doubles as the panel's state: RibbonExpand means the panel is
    ''' collapsed and RibbonMinimize means it is open.
    ''' </summary>
    Sub PozavíráníHeaderů()
        'zavření menu
        bgSlot1.Size = bgSlot1.MinimumSize
        bgSlot2.Size = bgSlot2.MinimumSize
        bgSlot3.Size = bgSlot3.MinimumSize
        hbtnSlot1.Type = PaletteButtonSpecStyle.RibbonExpand
        hbtnSlot2.Type = PaletteButtonSpecStyle.RibbonExpand
        hbtnSlot3.Type = PaletteButtonSpecStyle.RibbonExpand
    End Sub

    Sub AutoScrollBar()
        ' Only the first three panels' heights enter the sum, even though the handlers for panels
        ' 4 and 5 also call this method.
        Dim SlotVelikost As Integer = bgSlot1.Height + bgSlot2.Height + bgSlot3.Height
        'Autoscroll
        If SlotVelikost > Me.Size.Height - 50 Then
            Size = Me.MaximumSize
            FlowLayoutPanel1.AutoScroll = True
        Else
            Size = Me.MinimumSize
            FlowLayoutPanel1.AutoScroll = False
        End If
    End Sub

    ''' <summary>
    ''' This toggles the panel between its minimum and maximum size, flips the button icon to match,
    ''' and then re-checks whether the window needs to grow and scroll.
    ''' </summary>
    Private Sub hbtnSlot1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hbtnSlot1.Click
        If hbtnSlot1.Type = PaletteButtonSpecStyle.RibbonExpand Then
            bgSlot1.Size = bgSlot1.MaximumSize
            hbtnSlot1.Type = PaletteButtonSpecStyle.RibbonMinimize
        Else
            bgSlot1.Size = bgSlot1.MinimumSize
            hbtnSlot1.Type = PaletteButtonSpecStyle.RibbonExpand
        End If
        AutoScrollBar()
    End Sub

    Private Sub hbtnSlot2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hbtnSlot2.Click
        If hbtnSlot2.Type = PaletteButtonSpecStyle.RibbonExpand Then
            bgSlot2.Size = bgSlot2.MaximumSize
            hbtnSlot2.Type = PaletteButtonSpecStyle.RibbonMinimize
        Else
            bgSlot2.Size = bgSlot2.MinimumSize
            hbtnSlot2.Type = PaletteButtonSpecStyle.RibbonExpand
        End If
        AutoScrollBar()
    End Sub

    Private Sub hbtnSlot3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hbtnSlot3.Click
        If hbtnSlot3.Type = PaletteButtonSpecStyle.RibbonExpand Then
            bgSlot3.Size = bgSlot3.MaximumSize
            hbtnSlot3.Type = PaletteButtonSpecStyle.RibbonMinimize
        Else
            bgSlot3.Size = bgSlot3.MinimumSize
            hbtnSlot3.Type = PaletteButtonSpecStyle.RibbonExpand
        End If
        AutoScrollBar()
    End Sub

    ''' <summary>
    ''' The handler for panel 5 follows the same pattern as the other toggles.
    ''' </summary>
    Private Sub hbtnSlot5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hbtnSlot5.Click
        If hbtnSlot5.Type = PaletteButtonSpecStyle.RibbonExpand Then
            bgSlot5.Size = bgSlot5.MaximumSize
            hbtnSlot5.Type = PaletteButtonSpecStyle.RibbonMinimize
        Else
            bgSlot5.Size = bgSlot5.MinimumSize
            hbtnSlot5.Type = PaletteButtonSpecStyle.RibbonExpand
        End If
        AutoScrollBar()
    End Sub

    Private Sub hbtnSlot4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hbtnSlot4.Click
        'vyvolání sbalení/rozbalení
        If hbtnSlot4.Type = PaletteButtonSpecStyle.RibbonExpand Then
            bgSlot4.Size = bgSlot4.MaximumSize
            hbtnSlot4.Type = PaletteButtonSpecStyle.RibbonMinimize
        Else
            bgSlot4.Size = bgSlot4.MinimumSize
            hbtnSlot4.Type = PaletteButtonSpecStyle.RibbonExpand
        End If
        AutoScrollBar()
    End Sub

    ''' <summary>
    ''' This can be called repeatedly, because each call starts by clearing the lists so that
    ''' entries are not duplicated.
    ''' </summary>
    Public Sub sestavení()
        'Pokud už máme střádané vynuluj to
        cbSkupina.Items.Clear()
        ' The note list is emptied here but not refilled; it fills again only when a section is
        ' selected in cbSkupina.
        cbPoznámka.Items.Clear()
        cbPřesunSekce.Items.Clear()
        cbJumpSku.Items.Clear()
        Dim textDir As String = ""
        ' GetDirectories is called again on each pass, and DirCount - 1 turns the 1-based counter
        ' into the array's 0-based index. Only the last path segment, the folder name, is added to
        ' the three lists.
        For DirCount As Integer = 1 To My.Computer.FileSystem.GetDirectories(apppath & "\" & My.User.Name).Count
            textDir = My.Computer.FileSystem.GetDirectoryInfo(My.Computer.FileSystem.GetDirectories(apppath & "\" & My.User.Name)(DirCount - 1)).Name
            'přidávání named items
            cbSkupina.Items.Add(textDir)
            cbPřesunSekce.Items.Add(textDir)
            cbJumpSku.Items.Add(textDir)
        Next
        'kontroly
        RichTextBox1.Text = ""
    End Sub

    ''' <summary>
    ''' This builds a seven-line preview of the jump-list entries. A missing entry shows the
    ''' default, for example "3: -".
    ''' </summary>
    Public Sub NáhledPoložekJL()
        lblJumpNáhled.Text = "Náhled Jumlistu:"
        For i = 1 To 7
            Try
                lblJumpNáhled.Text = lblJumpNáhled.Text & vbCrLf & i & ": " & ini.ReadString("JumpList", "Item" & i & "Name", "-")
            Catch ex As Exception
                ' If a read throws, the loop stops but the lines already appended stay in the
                ' label.
                Exit For
            End Try
        Next
    End Sub

    Private Sub cbSkupina_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSkupina.SelectedIndexChanged
        ' The note list is rebuilt for the newly chosen section, so stale note names from the
        ' previous section disappear.
        cbPoznámka.Items.Clear()
        For FileCount As Integer = 1 To My.Computer.FileSystem.GetFiles(apppath & "\" & My.User.Name & "\" & cbSkupina.Text).Count
            ' Only the bare file name is listed; the full path is rebuilt from the section and
            ' note names when the note is used.
            'přidávání named items
            cbPoznámka.Items.Add(My.Computer.FileSystem.GetFileInfo(My.Computer.FileSystem.GetFiles(apppath & "\" & My.User.Name & "\" & cbSkupina.Text)(FileCount - 1)).Name)
        Next
    End Sub

    Private Sub cbPoznámka_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPoznámka.SelectedIndexChanged
        ' The box is hidden while the file loads and the zoom is reapplied, and it is shown again
        ' only when the content and scale are final.
        RichTextBox1.Visible = False
        Try
            RichTextBox1.LoadFile(apppath & My.User.Name & "\" & cbSkupina.Text & "\" & cbPoznámka.Text, RichTextBoxStreamType.RichText)
        Catch ex As Exception
            ' If the file cannot be loaded as RTF, the preview is blanked instead of showing the
            ' previous note.
            RichTextBox1.Text = ""
        End Try
        ' Zoom goes to 1.0 first and then to 0.7, so the box always ends at 0.7 after each load.
        RichTextBox1.ZoomFactor = 1.0
        RichTextBox1.ZoomFactor = 0.7
        RichTextBox1.Visible = True
    End Sub

    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click
        If cbSkupina.Text = "" Then
            KryptonMessageBox.Show("Nejprve vyberte sekci", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If KryptonMessageBox.Show("Opravdu chcete odstranit zvolenou sekci včetně obsažených poznámek?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                ' DeleteAllContents removes the folder together with every note file inside it,
                ' which is why the user is asked to confirm first.
                My.Computer.FileSystem.DeleteDirectory(apppath & My.User.Name & "\" & cbSkupina.Text, FileIO.DeleteDirectoryOption.DeleteAllContents)
                KryptonMessageBox.Show("Hotovo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                'reset zobrazení
                sestavení()
            Catch ex As Exception
                KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton2.Click
        If cbPoznámka.Text = "" Then
            KryptonMessageBox.Show("Nejprve vyberte poznámku", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If KryptonMessageBox.Show("Opravdu chcete odstranit zvolenou poznámku?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                ' The note goes to the Recycle Bin instead of being removed permanently, and with
                ' OnlyErrorDialogs only failures produce a system dialog.
                FileIO.FileSystem.DeleteFile(apppath & My.User.Name & "\" & cbSkupina.Text & "\" & cbPoznámka.Text, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                KryptonMessageBox.Show("Hotovo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                'reset zobrazení
                sestavení()
            Catch ex As Exception
                KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The new section is created as an empty subfolder named from the text box.
    ''' </summary>
    Private Sub KryptonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton4.Click
        If txNázevNové.Text = "" Then
            KryptonMessageBox.Show("Nejprve zadejte název nové sekce", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Try
            My.Computer.FileSystem.CreateDirectory(apppath & "\" & My.User.Name & "\" & txNázevNové.Text)
            KryptonMessageBox.Show("Hotovo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txNázevNové.Text = ""
        Catch ex As Exception
            KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' The lists are refreshed even when creation fails, after the error message has been
        ' shown.
        sestavení()
    End Sub

    Private Sub KryptonButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton3.Click
        If cbPoznámka.Text = "" Or cbPřesunSekce.Text = "" Then
            KryptonMessageBox.Show("Nejprve vyberte poznámku nebo sekci pro přesun", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Try
            ' The note keeps its file name and changes only its section folder. MoveFile without
            ' the overwrite flag throws if the target section already holds a file of that name,
            ' and that error is shown in the Catch.
            My.Computer.FileSystem.MoveFile(apppath & "\" & My.User.Name & "\" & cbSkupina.Text & "\" & cbPoznámka.Text, apppath & "\" & My.User.Name & "\" & cbPřesunSekce.Text & "\" & cbPoznámka.Text)
            KryptonMessageBox.Show("Hotovo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            sestavení()
        Catch ex As Exception
            KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub KryptonButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton6.Click
        If cbSkupina.Text = "" Or tbNewSkuName.Text = "" Then
            KryptonMessageBox.Show("Nejprve vyberte sekci a zvolte nový název", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Try
            ' RenameDirectory takes only the new folder name, not a path, so the section stays
            ' under the same parent folder.
            My.Computer.FileSystem.RenameDirectory(apppath & "\" & My.User.Name & "\" & cbSkupina.Text, tbNewSkuName.Text)
            KryptonMessageBox.Show("Hotovo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbNewSkuName.Text = ""
            sestavení()
        Catch ex As Exception
            KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
