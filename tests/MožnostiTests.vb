''' <summary>
''' Opens the option dialogs reached from Form1's menu items (note manager, backups, jump list) and
''' works their controls inside the callback that Zprávy gets as its third argument, where m is the
''' opened dialog. Each click that can raise messages goes through Klik, which passes the reply to
''' give and returns the message texts. The tests gather these texts in order and compare them with
''' the expected messages at the end. After the dialogs close, the tests check the folders under
''' Uživatel, set.ini under Složka and the jump list tasks.
''' </summary>
Public Class MožnostiTests

    ''' <summary>
    ''' The button is taken As Object so that controls and ButtonSpecs alike can be passed.
    ''' PerformClick is then bound late, at run time, which compiles only with Option Strict Off.
    ''' </summary>
    Private Shared Function Klik(ByVal odpověď As String, ByVal tlačítko As Object) As List(Of String)
        Return Zprávy(odpověď, Sub() tlačítko.PerformClick())
    End Function

    <Fact>
    Public Sub SlotySeSbalujíARozbalujíSPosuvníkem()
        NaVlákněOken(Sub()
                         Dim okno As Form1 = Spustit("")
                         Dim výšky As New List(Of Integer)
                         ' The slot heights are read before and after each toggle of the header
                         ' buttons.
                         Zprávy("OK", Sub() okno.cmSprávcePoložek.PerformClick(), Sub(m)
                                                                                      výšky.Add(m.bgSlot1.Height)
                                                                                      m.hbtnSlot1.PerformClick()
                                                                                      m.hbtnSlot2.PerformClick()
                                                                                      výšky.AddRange({m.bgSlot1.Height, m.bgSlot2.Height})
                                                                                      Assert.True(m.FlowLayoutPanel1.AutoScroll)
                                                                                      m.hbtnSlot2.PerformClick()
                                                                                      výšky.Add(m.bgSlot2.Height)
                                                                                      Assert.False(m.FlowLayoutPanel1.AutoScroll)
                                                                                  End Sub)
                         ' Slot 1 starts at 476 and folds to 32. The first click on hbtnSlot2
                         ' opens slot 2 to 497 and the second folds it to 32. The panel is
                         ' expected to scroll only while slot 2 is open.
                         Assert.Equal({476, 32, 497, 32}, výšky)
                     End Sub)
    End Sub

    <Fact>
    Public Sub SprávceVytvoříPřejmenujePřesuneASmaže()
        NaVlákněOken(Sub()
                         Dim okno As Form1 = Spustit("")
                         Dim texty As New List(Of String)
                         Dim náhled As String = ""
                         Zprávy("OK", Sub() okno.cmSprávcePoložek.PerformClick(), Sub(m)
                                                                                      ' Creating a group and renaming a note are each
                                                                                      ' tried first without a name, which is expected to
                                                                                      ' give one message, and then with a name, which
                                                                                      ' gives Hotovo.
                                                                                      texty.AddRange(Klik("OK", m.KryptonButton4))
                                                                                      m.txNázevNové.Text = "Doma"
                                                                                      texty.AddRange(Klik("OK", m.KryptonButton4))
                                                                                      m.cbSkupina.SelectedItem = "Práce"
                                                                                      ' Picking a note is expected to show its text in
                                                                                      ' RichTextBox1, which the test keeps to check for
                                                                                      ' Mleko.
                                                                                      m.cbPoznámka.SelectedIndex = 0
                                                                                      náhled = m.RichTextBox1.Text
                                                                                      texty.AddRange(Klik("OK", m.KryptonButton5))
                                                                                      m.tbNewPozName.Text = "Seznam"
                                                                                      texty.AddRange(Klik("OK", m.KryptonButton5))
                                                                                      ' Práce is chosen again before Seznam.rtf is picked,
                                                                                      ' so the note list shows the renamed file.
                                                                                      m.cbSkupina.SelectedItem = "Práce"
                                                                                      m.cbPoznámka.SelectedItem = "Seznam.rtf"
                                                                                      m.cbPřesunSekce.SelectedItem = "Doma"
                                                                                      ' KryptonButton3 moves the selected note into the
                                                                                      ' group picked in cbPřesunSekce, here Doma.
                                                                                      texty.AddRange(Klik("OK", m.KryptonButton3))
                                                                                      m.cbSkupina.SelectedItem = "Doma"
                                                                                      m.tbNewSkuName.Text = "Domov"
                                                                                      ' KryptonButton6 renames the selected group Doma to
                                                                                      ' Domov, which still holds Seznam.rtf.
                                                                                      texty.AddRange(Klik("OK", m.KryptonButton6))
                                                                                      m.cbSkupina.SelectedItem = "Domov"
                                                                                      m.cbPoznámka.SelectedItem = "Seznam.rtf"
                                                                                      ' Deleting a note asks first. Answering Yes yields
                                                                                      ' the question and then Hotovo, and the file is
                                                                                      ' gone.
                                                                                      texty.AddRange(Klik("Yes", m.KryptonButton2))
                                                                                      Assert.False(File.Exists(Uživatel & "Domov/Seznam.rtf"))
                                                                                      m.cbSkupina.SelectedItem = "Domov"
                                                                                      ' KryptonButton1 deletes the whole selected group
                                                                                      ' with its notes, again after a Yes.
                                                                                      texty.AddRange(Klik("Yes", m.KryptonButton1))
                                                                                  End Sub)
                         Assert.Contains("Mleko", náhled)
                         Assert.Equal({"Nejprve zadejte název nové sekce", "Hotovo", "Nejprve vyberte poznámku a zvolte nový název", "Hotovo", "Hotovo", "Hotovo",
                                       "Opravdu chcete odstranit zvolenou poznámku?", "Hotovo", "Opravdu chcete odstranit zvolenou sekci včetně obsažených poznámek?", "Hotovo"}, texty)
                         ' Only Práce remains, now holding no note, since Nákup.rtf was renamed
                         ' and then moved out of it.
                         Assert.Equal({"Práce"}, Directory.GetDirectories(Uživatel).Select(Function(d) Path.GetFileName(d)))
                     End Sub)
    End Sub

    <Fact>
    Public Sub ZálohaSeVytvoříVypíšeAObnoví()
        NaVlákněOken(Sub()
                         Dim okno As Form1 = Spustit("")
                         okno.cbSkupina.SelectedItem = "Práce"
                         okno.cbPoznámka.SelectedIndex = 0
                         ' With no backup made yet, BackupColor is expected to read Red; at the
                         ' end of this test it reads Green.
                         Assert.Equal("Red", okno.BackupColor)
                         Dim texty As New List(Of String)
                         Dim poznámky As String() = Nothing
                         Dim náhled As String = ""
                         Dim poznámka As String = Uživatel & "Práce/Nákup.rtf"
                         Zprávy("OK", Sub() okno.cmiZálohování.PerformClick(), Sub(m)
                                                                                   ' KryptonButton7 makes a backup. Its first entry
                                                                                   ' lists the note as Práce\Nákup.rtf, with a
                                                                                   ' backslash, and the note's text shows in rtbNáhled.
                                                                                   texty.AddRange(Klik("OK", m.KryptonButton7))
                                                                                   m.listZálohy.SelectedIndex = 0
                                                                                   poznámky = m.cbBackupSkPo.Items.Cast(Of String).ToArray()
                                                                                   m.cbBackupSkPo.SelectedIndex = 0
                                                                                   náhled = m.rtbNáhled.Text
                                                                                   ' Restoring while Nákup.rtf is open in the main
                                                                                   ' window is expected to be refused with a message.
                                                                                   texty.AddRange(Klik("OK", m.KryptonButton8))
                                                                               End Sub)
                         ' KryptonButton13 leaves the main window with no open note. The file is
                         ' then overwritten, so the restore below shows whether the old text comes
                         ' back.
                         okno.KryptonButton13.PerformClick()
                         File.WriteAllText(poznámka, "{\rtf1 zmeneno\par}")
                         Zprávy("OK", Sub() okno.cmiZálohování.PerformClick(), Sub(m)
                                                                                   m.listZálohy.SelectedIndex = 0
                                                                                   m.cbBackupSkPo.SelectedIndex = 0
                                                                                   ' Restore asks before overwriting: No leaves the
                                                                                   ' changed file, while Yes puts back the backed-up
                                                                                   ' text and reports Hotovo.
                                                                                   texty.AddRange(Klik("No", m.KryptonButton8))
                                                                                   Assert.Contains("zmeneno", File.ReadAllText(poznámka))
                                                                                   texty.AddRange(Klik("Yes", m.KryptonButton8))
                                                                                   Assert.Contains("Mleko", File.ReadAllText(poznámka))
                                                                                   ' KryptonButton9 deletes the selected backup after a
                                                                                   ' Yes, emptying listZálohy; Zálohy() is then
                                                                                   ' expected to return nothing.
                                                                                   texty.AddRange(Klik("Yes", m.KryptonButton9))
                                                                                   Assert.Empty(m.listZálohy.Items)
                                                                               End Sub)
                         Assert.Equal("Green", okno.BackupColor)
                         Assert.Equal({"Práce\Nákup.rtf"}, poznámky)
                         Assert.Contains("Mleko", náhled)
                         Assert.Equal({"Záloha vytvořena", "Nelze obnovit poznámku, kterou máte v hlavním okně otevřenou",
                                       "Existující poznámka Práce\Nákup.rtf bude přepsána. Chcete pokračovat?",
                                       "Existující poznámka Práce\Nákup.rtf bude přepsána. Chcete pokračovat?", "Hotovo",
                                       "Opravdu chcete odstraniz zvolenou zálohu poznámek?", "Hotovo"}, texty)
                         Assert.Empty(Zálohy())
                     End Sub)
    End Sub

    <Fact>
    Public Sub PlánZálohySeZapíšeAPřečte()
        NaVlákněOken(Sub()
                         Dim okno As Form1 = Spustit("")
                         ' Checking KryptonRadioButton2 alone, with no other button pressed, is
                         ' expected to write BackupSHDL=red into set.ini.
                         Zprávy("OK", Sub() okno.cmiZálohování.PerformClick(), Sub(m) m.KryptonRadioButton2.Checked = True)
                         Assert.Contains("BackupSHDL=red", File.ReadAllLines(Složka & "set.ini"))
                         Dim zaškrtnuto As Boolean = False
                         ' A fresh dialog is expected to read the setting back and show the same
                         ' radio button checked.
                         Zprávy("OK", Sub() okno.cmiZálohování.PerformClick(), Sub(m) zaškrtnuto = m.KryptonRadioButton2.Checked)
                         Assert.True(zaškrtnuto)
                     End Sub)
    End Sub

    <Fact>
    Public Sub PoložkaJumplistuSePřidáAOdebere()
        NaVlákněOken(Sub()
                         Dim okno As Form1 = Spustit("")
                         Dim texty As New List(Of String)
                         Dim náhled As String = ""
                         Dim nastavení As String() = Nothing
                         Zprávy("OK", Sub() okno.cmiJumplist.PerformClick(), Sub(m)
                                                                                 ' Adding with no note chosen is expected to give one
                                                                                 ' message. With a note chosen and the track bar at
                                                                                 ' 5, the note is added as item 3.
                                                                                 texty.AddRange(Klik("OK", m.ButtonSpecAny1))
                                                                                 m.cbJumpSku.SelectedItem = "Práce"
                                                                                 m.cbJumpPoz.SelectedIndex = 0
                                                                                 m.KryptonTrackBar1.Value = 5
                                                                                 texty.AddRange(Klik("OK", m.ButtonSpecAny1))
                                                                                 náhled = m.lblJumpNáhled.Text
                                                                                 nastavení = File.ReadAllLines(Složka & "set.ini")
                                                                                 ' Adding is expected to put a JumpListLink titled
                                                                                 ' with the note's group\file path into Form1's
                                                                                 ' MYjumplist.
                                                                                 Assert.Contains("Práce\Nákup.rtf", okno.MYjumplist.Tasks.OfType(Of Microsoft.WindowsAPICodePack.Taskbar.JumpListLink).Select(Function(o) o.Title))
                                                                                 ' KryptonButton10 removes the item: the preview line
                                                                                 ' turns to "3: -" and the Item3Name line leaves
                                                                                 ' set.ini.
                                                                                 texty.AddRange(Klik("OK", m.KryptonButton10))
                                                                                 Assert.Contains("3: -", m.lblJumpNáhled.Text)
                                                                             End Sub)
                         Assert.Equal({"Nejprve vyberte poznámku, kterou chcete připojit", "Položka by měla být přidána", "Položka by měla být smazána"}, texty)
                         Assert.Contains("3: Práce\Nákup.rtf", náhled)
                         Assert.Contains("Item3Name=Práce\Nákup.rtf", nastavení)
                         Assert.DoesNotContain(File.ReadAllLines(Složka & "set.ini"), Function(r) r.StartsWith("Item3Name"))
                     End Sub)
    End Sub

End Class
