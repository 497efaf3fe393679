<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Container for the non-visual components that the designer creates with this form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#Region "su?asti formu"
    ' su?asti formu
    Friend WithEvents KryptonPanel10 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonContextMenuHeading5 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading
    Friend WithEvents KryptonContextMenuItems4 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents cmiJUMP1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiJUMP2 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiJUMP3 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiJUMP4 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiJUMP5 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiJUMP6 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiJUMP7 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents ButtonSpecAny4 As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents panNeaktivováno As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonGroup1 As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents KryptonLabel11 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonButton3 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton4 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents KryptonContextMenu3 As ComponentFactory.Krypton.Toolkit.KryptonContextMenu
    Friend WithEvents KryptonContextMenuItems6 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents cmivyjmout As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiKopírovat As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiVložit As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents KryptonBorderEdge9 As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents KryptonButton5 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonPanel11 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonLabel12 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonBorderEdge10 As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
#End Region

    Public netverze As String
    ''' <summary>
    ''' Taskbar jump lists exist only on Windows 7 and later. Code that builds or refreshes this
    ''' list must not run on older systems.
    ''' </summary>
    Public MYjumplist As Microsoft.WindowsAPICodePack.Taskbar.JumpList
    Public InternCommand As String
    ''' <summary>
    ''' Point is a value type, so this starts as (0, 0). Reading it before it has been set gives the
    ''' form's top-left corner rather than a missing value.
    ''' </summary>
    Private MovePoint As System.Drawing.Point
    Private zobrazeníVelikosti As Boolean
    ''' <summary>
    ''' Starts at 0.
    ''' </summary>
    Private checkPrint As Integer
    Public BackupColor As String

    ''' <summary>
    ''' The colours that ImageList1 and ImageList2 show as swatches, in the same order.
    ''' </summary>
    Dim barvy() As Color = {Color.Black, Color.DarkRed, Color.Red, Color.Orange, Color.Gold, Color.Green, Color.Blue, Color.Purple, Color.Gray, Color.White}

    ''' <summary>
    ''' Rebuilds the note list from the files in the selected group's folder. KryptonButton1_Click
    ''' calls it directly with Nothing for both arguments, so it must not use sender or e. The
    ''' folder path is apppath, then the user name, then the group, joined with no separator between
    ''' apppath and the user name, so apppath has to end with a backslash.
    ''' </summary>
    Private Sub cbSkupina_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSkupina.SelectedIndexChanged
        ' Clearing first means names from the previously selected group do not stay in the list
        ' next to the new group's files.
        cbPoznámka.Items.Clear()
        ' Only the bare file name is listed, as in the options window.
        For Each soubor As String In My.Computer.FileSystem.GetFiles(apppath & My.User.Name & "\" & cbSkupina.Text)
            ' The name keeps its extension, for example "Nákup.rtf". That same string is joined
            ' back onto the folder path when the note is opened, and KryptonButton1_Click matches
            ' it as txtPoznámka.Text & ".rtf".
            cbPoznámka.Items.Add(My.Computer.FileSystem.GetFileInfo(soubor).Name)
        Next
    End Sub

    ''' <summary>
    ''' Loads the chosen file into rtbox as RTF and records which group and note are open, so Uložit
    ''' can write back to the same path.
    ''' </summary>
    Private Sub cbPoznámka_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPoznámka.SelectedIndexChanged
        ' A cleared list leaves the text being written as it is.
        If cbPoznámka.SelectedIndex < 0 Then Exit Sub
        Try
            ' LoadFile runs before the state assignments. If it throws (a missing file, or a file
            ' that is not valid RTF), Skupina_Poznámka and otevřeno_uloženo(0) keep describing the
            ' previously opened note.
            rtbox.LoadFile(apppath & My.User.Name & "\" & cbSkupina.Text & "\" & cbPoznámka.Text, RichTextBoxStreamType.RichText)
            Skupina_Poznámka(0) = cbSkupina.Text
            Skupina_Poznámka(1) = cbPoznámka.Text
            ' This flag decides whether KryptonButton14_Click saves straight to the recorded file
            ' or asks for a name in panSave.
            otevřeno_uloženo(0) = True
        Catch ex As Exception
            KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Nová poznámka: the text is no longer tied to a file, so saving asks for a name.
    ''' </summary>
    Private Sub KryptonButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton13.Click
        ' Setting -1 raises cbPoznámka_SelectedIndexChanged, which stops at its guard, so no file
        ' is reloaded into the text that is about to be cleared.
        cbPoznámka.SelectedIndex = -1
        rtbox.Clear()
        Skupina_Poznámka(0) = ""
        Skupina_Poznámka(1) = ""
        ' False sends the next Uložit through panSave instead of overwriting the last opened file.
        otevřeno_uloženo(0) = False
    End Sub

    ''' <summary>
    ''' Uložit: an opened note goes back to its file; a new one gets its name in panSave.
    ''' </summary>
    Private Sub KryptonButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton14.Click
        ' The path is rebuilt from Skupina_Poznámka, not from the combo boxes. Picking another
        ' group without opening a note therefore still saves to the file that was opened.
        If otevřeno_uloženo(0) Then
            Try
                rtbox.SaveFile(apppath & My.User.Name & "\" & Skupina_Poznámka(0) & "\" & Skupina_Poznámka(1), RichTextBoxStreamType.RichText)
                ' Records that the current text has been written to disk.
                otevřeno_uloženo(1) = True
            Catch ex As Exception
                KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            ' panSave is where the name (txtPoznámka) and group (cbSlupina) are entered.
            ' BringToFront keeps it from being drawn behind the editor.
            panSave.Visible = True
            panSave.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Saves the text under a new name typed in panSave. It then makes that file the open note,
    ''' exactly as if it had been picked from the lists.
    ''' </summary>
    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click
        ' Both fields must be filled in, because either one left empty would produce a path with a
        ' missing folder or file name.
        If txtPoznámka.Text = "" Or cbSlupina.Text = "" Then
            KryptonMessageBox.Show("Nejprve zadejte název poznámky a vyberte skupinu", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Try
            ' ".rtf" is always added. For example, name "Nákup" in group "Práce" gives apppath &
            ' user & "\Práce\Nákup.rtf". A file already there under that name is overwritten by
            ' SaveFile.
            rtbox.SaveFile(apppath & My.User.Name & "\" & cbSlupina.Text & "\" & txtPoznámka.Text & ".rtf", RichTextBoxStreamType.RichText)
            Skupina_Poznámka(0) = cbSlupina.Text
            Skupina_Poznámka(1) = txtPoznámka.Text & ".rtf"
            otevřeno_uloženo(0) = True
            otevřeno_uloženo(1) = True
            ' The panel closes and the name box empties only after a successful save. On failure
            ' the panel stays open with the typed name.
            panSave.Visible = False
            txtPoznámka.Text = ""
            ' The saved note is listed and picked in the main lists.
            cbSkupina.SelectedItem = Skupina_Poznámka(0)
            ' Setting SelectedItem raises no event when the group is already selected, so the list
            ' is rebuilt explicitly to include the new file. If the event did fire, the list is
            ' simply built twice.
            cbSkupina_SelectedIndexChanged(Nothing, Nothing)
            ' Selecting the new item raises cbPoznámka_SelectedIndexChanged, which reloads the
            ' just-saved file into rtbox and sets the same state again.
            cbPoznámka.SelectedItem = Skupina_Poznámka(1)
        Catch ex As Exception
            KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The header button uses the same save path as KryptonButton1.
    ''' </summary>
    Private Sub ButtonSpecHeaderGroup1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSpecHeaderGroup1.Click
        KryptonButton1_Click(Nothing, Nothing)
    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton2.Click
        ' Cancel only hides the panel. The typed name stays in txtPoznámka for the next time it
        ' opens.
        panSave.Visible = False
    End Sub

    ''' <summary>
    ''' Turns one style of the selection on or off; a selection of mixed fonts has no SelectionFont.
    ''' </summary>
    Sub PřepnoutStyl(ByVal tlačítko As KryptonCheckButton, ByVal styl As FontStyle)
        If rtbox.SelectionFont Is Nothing Then Exit Sub
        ' Xor flips just the given bit and leaves the others. For example, Bold|Italic Xor Bold
        ' gives Italic, and Italic Xor Bold gives Bold|Italic.
        rtbox.SelectionFont = New Font(rtbox.SelectionFont, rtbox.SelectionFont.Style Xor styl)
        ' Reads the style back from the applied font so the toggle button shows the real state.
        tlačítko.Checked = (rtbox.SelectionFont.Style And styl) = styl
    End Sub

    Private Sub btnBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBold.Click
        PřepnoutStyl(btnBold, FontStyle.Bold)
    End Sub

    Private Sub btnItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItalic.Click
        PřepnoutStyl(btnItalic, FontStyle.Italic)
    End Sub

    Private Sub btnUnderline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnderline.Click
        PřepnoutStyl(btnUnderline, FontStyle.Underline)
    End Sub

    ''' <summary>
    ''' Applies the alignment to the selected paragraphs. HorizontalAlignment has only Left, Center
    ''' and Right, so exactly one of the three buttons ends up checked.
    ''' </summary>
    Sub Zarovnat(ByVal zarovnání As HorizontalAlignment)
        rtbox.SelectionAlignment = zarovnání
        btnLeft.Checked = zarovnání = HorizontalAlignment.Left
        btnCenter.Checked = zarovnání = HorizontalAlignment.Center
        btnRight.Checked = zarovnání = HorizontalAlignment.Right
    End Sub

    Private Sub btnLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeft.Click
        Zarovnat(HorizontalAlignment.Left)
    End Sub

    Private Sub btnCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCenter.Click
        Zarovnat(HorizontalAlignment.Center)
    End Sub

    Private Sub btnRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRight.Click
        Zarovnat(HorizontalAlignment.Right)
    End Sub

    Private Sub btnFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFont.Click
        ' The dialog opens on the selection's font. For a mixed selection it keeps whatever font
        ' it last held.
        If rtbox.SelectionFont IsNot Nothing Then FontDialog1.Font = rtbox.SelectionFont
        ' Cancel leaves the selection unchanged.
        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then rtbox.SelectionFont = FontDialog1.Font
    End Sub

    ''' <summary>
    ''' One point larger or smaller; the size stays above zero.
    ''' </summary>
    Sub ZměnitVelikost(ByVal krok As Single)
        Dim písmo As Font = rtbox.SelectionFont
        ' Example: at size 1 with krok -1 the new size would be 0, so nothing changes. At size 1.5
        ' the step is allowed and gives 0.5.
        If písmo Is Nothing OrElse písmo.Size + krok <= 0 Then Exit Sub
        ' This constructor measures in points and keeps the family and style, so a font in another
        ' unit is converted to points at the new number.
        rtbox.SelectionFont = New Font(písmo.FontFamily, písmo.Size + krok, písmo.Style)
    End Sub

    Private Sub btnSizePlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSizePlus.Click
        ZměnitVelikost(1)
    End Sub

    Private Sub btnSizeMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSizeMinus.Click
        ZměnitVelikost(-1)
    End Sub

    Private Sub btnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUndo.Click
        rtbox.Undo()
    End Sub

    Private Sub btnRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRedo.Click
        rtbox.Redo()
    End Sub

    Private Sub btnCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCut.Click
        rtbox.Cut()
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        rtbox.Copy()
    End Sub

    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        rtbox.Paste()
    End Sub

    ''' <summary>
    ''' Selects the next occurrence after the caret or the current selection.
    ''' </summary>
    Private Sub ButtonSpecAny2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSpecAny2.Click
        If tbFind.Text = "" Then
            KryptonMessageBox.Show("Nejprve zadejte hledaný text", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The search starts after the current selection, so a match that is already selected is
        ' skipped. For example, "ab" selected at 10 means searching from 12. Without MatchCase the
        ' search ignores case, and it does not wrap to the start once it reaches the end.
        Dim pozice As Integer = rtbox.Find(tbFind.Text, rtbox.SelectionStart + rtbox.SelectionLength, RichTextBoxFinds.None)
        If pozice < 0 Then
            KryptonMessageBox.Show("Text """ & tbFind.Text & """ už nebyl nalezen", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            rtbox.Select(pozice, tbFind.Text.Length)
        End If
    End Sub

    ''' <summary>
    ''' Replaces the found text, then looks for the next one.
    ''' </summary>
    Private Sub ButtonSpecAny3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSpecAny3.Click
        ' Case is ignored here to match Find. Any text selected by the previous search therefore
        ' qualifies, for example "ABC" found for "abc". If the user selected something else, the
        ' selection is left alone and the search just moves on.
        If tbFind.Text <> "" AndAlso String.Equals(rtbox.SelectedText, tbFind.Text, StringComparison.CurrentCultureIgnoreCase) Then rtbox.SelectedText = tbReplace.Text
        ' After the replacement the caret sits behind the inserted text, so the search continues
        ' after it. Replacing "a" with "aa" therefore does not find its own output again.
        ButtonSpecAny2_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' A style is a section of styles.ini named after it, with the font and the colour.
    ''' </summary>
    Private Sub ButtonSpecAny1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSpecAny1.Click
        If tbStyleNew.Text = "" Then
            KryptonMessageBox.Show("Nejprve zadejte název stylu", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The invariant form keeps the stored size readable regardless of the culture's decimal
        ' separator when lbStyly_SelectedIndexChanged converts it back.
        iniStyles.Write(tbStyleNew.Text, "Font", TypeDescriptor.GetConverter(GetType(Font)).ConvertToInvariantString(rtbox.SelectionFont))
        ' ToArgb packs alpha and RGB into one signed Integer, for example Color.Red gives -65536,
        ' which CInt turns back into the same colour.
        iniStyles.Write(tbStyleNew.Text, "Color", rtbox.SelectionColor.ToArgb())
        tbStyleNew.Text = ""
        ' Reloads the list so the new style name appears at once.
        NačístStyly()
    End Sub

    Sub NačístStyly()
        lbStyly.Items.Clear()
        lbStyly.Items.AddRange(iniStyles.GetSectionNames())
    End Sub

    ''' <summary>
    ''' Styl(0) holds the picked style's font, Styl(1) its colour.
    ''' </summary>
    Private Sub lbStyly_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbStyly.SelectedIndexChanged
        If lbStyly.SelectedIndex < 0 Then Exit Sub
        Styl(0) = iniStyles.ReadString(lbStyly.Text, "Font", "")
        Styl(1) = iniStyles.ReadString(lbStyly.Text, "Color", "0")
        lblNáhledstylu.Font = TypeDescriptor.GetConverter(GetType(Font)).ConvertFromInvariantString(Styl(0))
        ' The default "0" gives Color.FromArgb(0), which is fully transparent black.
        lblNáhledstylu.ForeColor = Color.FromArgb(CInt(Styl(1)))
        lblNáhledstylu.Text = lbStyly.Text
    End Sub

    Private Sub ButtonSpecHeaderGroup2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSpecHeaderGroup2.Click
        If lbStyly.SelectedIndex < 0 Then
            KryptonMessageBox.Show("Nejprve vyberte styl", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The preview label already holds the parsed font and colour, so applying a style does not
        ' read styles.ini again.
        rtbox.SelectionFont = lblNáhledstylu.Font
        rtbox.SelectionColor = lblNáhledstylu.ForeColor
    End Sub

    Private Sub KryptonButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton15.Click
        ' Shows or hides the style panel on each click.
        bgStyl.Visible = Not bgStyl.Visible
    End Sub

    Private Sub KryptonButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton16.Click
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub KryptonButton18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton18.Click
        PageSetupDialog1.ShowDialog()
    End Sub

    Private Sub KryptonButton23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton23.Click
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' A print preview may leave its own controller on the document (Mono does), so the
            ' pages would go to the preview again instead of the printer.
            PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Resets the start index for every print run. Without it, a second print or preview would
        ' start where the last one ended, at TextLength, and produce a single empty page.
        checkPrint = 0
    End Sub

    ''' <summary>
    ''' Each page goes on from the first character the previous page left over.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Example: with 5000 characters, if the first page fits characters 0 to 1799, the call
        ' returns 1800 and the next page starts there.
        checkPrint = rtbox.Print(checkPrint, rtbox.TextLength, e)
        ' Printing stops once the returned index reaches the end of the text. An empty text gives
        ' 0 < 0, which is false, so exactly one page is printed.
        e.HasMorePages = checkPrint < rtbox.TextLength
    End Sub

    ''' <summary>
    ''' ImageList1 colours the selected text, ImageList2 the note's background.
    ''' </summary>
    Private Sub KryptonContextMenuImageSelect1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonContextMenuImageSelect1.SelectedIndexChanged
        ' The swatch index is used directly as an index into barvy, for example 2 gives Red. barvy
        ' has ten entries, so the image list must not hold more than ten swatches. The -1 guard
        ' covers a cleared selection.
        If KryptonContextMenuImageSelect1.SelectedIndex >= 0 Then rtbox.SelectionColor = barvy(KryptonContextMenuImageSelect1.SelectedIndex)
    End Sub

    Private Sub KryptonContextMenuImageSelect2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonContextMenuImageSelect2.SelectedIndexChanged
        ' BackColor applies to the whole editor, not just the selected text.
        If KryptonContextMenuImageSelect2.SelectedIndex >= 0 Then rtbox.BackColor = barvy(KryptonContextMenuImageSelect2.SelectedIndex)
    End Sub
End Class
