Imports System.Drawing.Printing
Imports System.Reflection

''' <summary>
''' Drives the main editor window, Form1, by setting its controls and calling PerformClick on its
''' buttons. Each test runs inside NaVlákněOken with a window from Spustit, then checks the rich
''' text box, the combo boxes or the files under Uživatel. The asserts take the store to start with
''' one group, Práce, holding only Nákup.rtf, whose text is "Mleko a chleba, mleko". Clicks that
''' raise message boxes go through Zprávy with the answer to give, and the tests count or compare
''' the list it returns. Printing is run page by page by invoking PrintDocument's protected handlers
''' through reflection.
''' </summary>
Public Class EditorTests

    <Fact>
    Public Sub SkupinaVypíšePoznámkyAVybranáSeOtevře()
        NaVlákněOken(Sub()
                         Dim okno As Form1 = Spustit("")
                         ' Choosing a group is expected to fill cbPoznámka with that group's file
                         ' names, so a note can be picked only after its group.
                         okno.cbSkupina.SelectedItem = "Práce"
                         Assert.Equal({"Nákup.rtf"}, okno.cbPoznámka.Items.Cast(Of String))
                         okno.cbPoznámka.SelectedIndex = 0
                         Assert.Equal("Mleko a chleba, mleko", okno.rtbox.Text.Trim())
                         ' Skupina_Poznámka is expected to name the open note as group, then file
                         ' name.
                         Assert.Equal({"Práce", "Nákup.rtf"}, okno.Skupina_Poznámka)
                         okno.Close()
                     End Sub)
    End Sub

    <Fact>
    Public Sub OtevřenáSeUložíDoSvéhoSouboruNováPodJménem()
        NaVlákněOken(Sub()
                         Dim okno As Form1 = Spustit("")
                         okno.cbSkupina.SelectedItem = "Práce"
                         okno.cbPoznámka.SelectedIndex = 0
                         okno.rtbox.Text = "Jen chleba"
                         ' With a note open, KryptonButton14 is expected to write the text
                         ' straight into that note's own file, Práce/Nákup.rtf.
                         okno.KryptonButton14.PerformClick()
                         Assert.Contains("Jen chleba", File.ReadAllText(Uživatel & "Práce/Nákup.rtf"))

                         ' After KryptonButton13 no note is open, so the same save button is
                         ' expected to show panSave instead. There a name and a group are given
                         ' before ButtonSpecHeaderGroup1 writes Práce/Úkoly.rtf and hides the
                         ' panel again.
                         okno.KryptonButton13.PerformClick()
                         okno.rtbox.Text = "Zavolat domu"
                         okno.KryptonButton14.PerformClick()
                         Assert.True(okno.panSave.Visible)
                         okno.txtPoznámka.Text = "Úkoly"
                         okno.cbSlupina.SelectedItem = "Práce"
                         okno.ButtonSpecHeaderGroup1.PerformClick()
                         Assert.Contains("Zavolat domu", File.ReadAllText(Uživatel & "Práce/Úkoly.rtf"))
                         Assert.False(okno.panSave.Visible)
                         ' The new note is expected to join the note list and become the open
                         ' note.
                         Assert.Contains("Úkoly.rtf", okno.cbPoznámka.Items.Cast(Of String))
                         Assert.Equal({"Práce", "Úkoly.rtf"}, okno.Skupina_Poznámka)
                     End Sub)
    End Sub

    <Fact>
    Public Sub NováPoznámkaBezNázvuNeboSkupinyJeOdmítnuta()
        NaVlákněOken(Sub()
                         Dim okno As Form1 = Spustit("")
                         okno.rtbox.Text = "Bez jména"
                         okno.KryptonButton14.PerformClick()
                         okno.cbSlupina.SelectedItem = "Práce"
                         ' On the first click a group is chosen but the name is empty; on the
                         ' second a name is given but the group is cleared to -1. Each click is
                         ' expected to raise one message, and the last check shows that neither
                         ' wrote a file into Práce.
                         Dim texty = Zprávy("OK", Sub() okno.KryptonButton1.PerformClick())
                         okno.txtPoznámka.Text = "Jméno"
                         okno.cbSlupina.SelectedIndex = -1
                         texty.AddRange(Zprávy("OK", Sub() okno.KryptonButton1.PerformClick()))
                         Assert.Equal(2, texty.Count)
                         Assert.Equal({"Nákup.rtf"}, Directory.GetFiles(Uživatel & "Práce").Select(Function(s) Path.GetFileName(s)))
                     End Sub)
    End Sub

    <Fact>
    Public Sub FormátováníVýběru()
        NaVlákněOken(Sub()
                         Dim okno As Form1 = Spustit("")
                         okno.rtbox.Text = "tučně a normálně"
                         okno.rtbox.Select(0, 5)
                         ' Bold both formats the selected "tučně" and is expected to leave btnBold
                         ' checked; a second click takes bold off again.
                         okno.btnBold.PerformClick()
                         Assert.True(okno.rtbox.SelectionFont.Bold)
                         Assert.True(okno.btnBold.Checked)
                         okno.btnBold.PerformClick()
                         Assert.False(okno.rtbox.SelectionFont.Bold)
                         Dim velikost As Single = okno.rtbox.SelectionFont.Size
                         okno.btnSizePlus.PerformClick()
                         Assert.Equal(velikost + 1, okno.rtbox.SelectionFont.Size)
                         ' At size 1, btnSizeMinus is expected to leave the size at 1 rather than
                         ' step down to 0.
                         okno.rtbox.SelectionFont = New Font(okno.rtbox.SelectionFont.FontFamily, 1)
                         okno.btnSizeMinus.PerformClick()
                         Assert.Equal(1, okno.rtbox.SelectionFont.Size)
                         okno.btnCenter.PerformClick()
                         Assert.Equal(HorizontalAlignment.Center, okno.rtbox.SelectionAlignment)
                         ' Choosing Center is expected to uncheck btnLeft.
                         Assert.False(okno.btnLeft.Checked)
                     End Sub)
    End Sub

    <Fact>
    Public Sub VyjmoutAVložit()
        NaVlákněOken(Sub()
                         Dim okno As Form1 = Spustit("")
                         okno.rtbox.Text = "jedna dva"
                         ' Select(0, 6) takes "jedna " with its space, so the cut leaves "dva",
                         ' and pasting at index 3, the end, gives "dvajedna". Only trailing
                         ' whitespace is ignored in the comparison.
                         okno.rtbox.Select(0, 6)
                         okno.btnCut.PerformClick()
                         Assert.Equal("dva", okno.rtbox.Text)
                         okno.rtbox.Select(3, 0)
                         okno.btnPaste.PerformClick()
                         Assert.Equal("dvajedna", okno.rtbox.Text.TrimEnd())
                     End Sub)
    End Sub

    <Fact>
    Public Sub NajítANahradit()
        NaVlákněOken(Sub()
                         Dim okno As Form1 = Spustit("")
                         okno.rtbox.Text = "mleko a chleba, mleko"
                         okno.rtbox.Select(0, 0)
                         okno.tbFind.Text = "mleko"
                         ' ButtonSpecAny2 finds: searching from the caret at 0 is expected to
                         ' select the first "mleko", with start 0 and length 5.
                         okno.ButtonSpecAny2.PerformClick()
                         Assert.Equal(0, okno.rtbox.SelectionStart)
                         Assert.Equal(5, okno.rtbox.SelectionLength)
                         okno.tbReplace.Text = "sýr"
                         ' ButtonSpecAny3 replaces the selection and moves on. In "sýr a chleba,
                         ' mleko" the second "mleko" starts at 14: 3 letters, space, "a", space, 6
                         ' letters, comma, space.
                         okno.ButtonSpecAny3.PerformClick()
                         Assert.Equal("sýr a chleba, mleko", okno.rtbox.Text)
                         Assert.Equal(14, okno.rtbox.SelectionStart)
                         ' Searching again is expected to raise exactly one message, and so is
                         ' searching with an empty term.
                         Assert.Single(Zprávy("OK", Sub() okno.ButtonSpecAny2.PerformClick()))
                         okno.tbFind.Text = ""
                         Assert.Single(Zprávy("OK", Sub() okno.ButtonSpecAny2.PerformClick()))
                     End Sub)
    End Sub

    <Fact>
    Public Sub StylSeUložíVypíšeAPoužije()
        NaVlákněOken(Sub()
                         Dim okno As Form1 = Spustit("")
                         okno.rtbox.Text = "nadpis text"
                         okno.rtbox.Select(0, 6)
                         okno.rtbox.SelectionFont = New Font(okno.rtbox.Font, FontStyle.Bold)
                         okno.rtbox.SelectionColor = Color.Red
                         ' With tbStyleNew empty, saving a style is expected to give one message
                         ' and store nothing, so lbStyly later holds only Nadpis.
                         Assert.Single(Zprávy("OK", Sub() okno.ButtonSpecAny1.PerformClick()))
                         okno.tbStyleNew.Text = "Nadpis"
                         okno.ButtonSpecAny1.PerformClick()
                         Assert.Equal({"Nadpis"}, okno.lbStyly.Items.Cast(Of String))
                         ' Applying a style while none is selected in lbStyly is expected to give
                         ' one message.
                         Assert.Single(Zprávy("OK", Sub() okno.ButtonSpecHeaderGroup2.PerformClick()))
                         okno.lbStyly.SelectedIndex = 0
                         Assert.True(okno.lblNáhledstylu.Font.Bold)
                         okno.rtbox.Select(7, 4)
                         okno.ButtonSpecHeaderGroup2.PerformClick()
                         Assert.True(okno.rtbox.SelectionFont.Bold)
                         ' Colors are compared by ToArgb because Color.Equals also compares
                         ' whether a color is a named one, which ToArgb leaves out.
                         Assert.Equal(Color.Red.ToArgb(), okno.rtbox.SelectionColor.ToArgb())
                     End Sub)
    End Sub

    <Fact>
    Public Sub DlouhýTextSeVytiskneNaVíceStran()
        NaVlákněOken(Sub()
                         Dim okno As Form1 = Spustit("")
                         ' 3000 five-letter words with 2999 spaces make 17999 characters, more
                         ' than one 650 by 900 margin box is expected to hold.
                         okno.rtbox.Text = String.Join(" ", Enumerable.Repeat("slovo", 3000))
                         Dim dokument As PrintDocument = okno.PrintDocument1
                         ' OnBeginPrint and OnPrintPage are protected, so they are reached through
                         ' reflection; each raises the matching PrintDocument event.
                         Dim vyvolej = Sub(jméno As String, argumenty As Object) GetType(PrintDocument).GetMethod(jméno, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dokument, {argumenty})
                         vyvolej("OnBeginPrint", New PrintEventArgs)
                         Dim stran As Integer = 0
                         Dim stránka As PrintPageEventArgs
                         Do
                             Using obrázek As New Bitmap(850, 1100), kreslení As Graphics = Graphics.FromImage(obrázek)
                                 ' Each page gets a fresh bitmap-backed Graphics, with the margin
                                 ' box 100 px inside an 850 by 1100 page.
                                 stránka = New PrintPageEventArgs(kreslení, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), dokument.DefaultPageSettings)
                                 vyvolej("OnPrintPage", stránka)
                             End Using
                             stran += 1
                         Loop While stránka.HasMorePages AndAlso stran < 50
                         Assert.InRange(stran, 2, 49)
                     End Sub)
    End Sub

    <Fact>
    Public Sub BarvaZNabídkyObarvíVýběr()
        NaVlákněOken(Sub()
                         Dim okno As Form1 = Spustit("")
                         okno.rtbox.Text = "červená"
                         okno.rtbox.SelectAll()
                         ' Setting SelectedIndex raises SelectedIndexChanged, as picking an image
                         ' in the menu would. Index 2 is expected to color the selection red, and
                         ' ImageList1 is expected to hold 10 images.
                         okno.KryptonContextMenuImageSelect1.SelectedIndex = 2
                         Assert.Equal(Color.Red.ToArgb(), okno.rtbox.SelectionColor.ToArgb())
                         Assert.Equal(10, okno.ImageList1.Images.Count)
                     End Sub)
    End Sub

End Class
