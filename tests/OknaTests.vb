''' <summary>
''' Starts a fresh main window on the shared window thread and checks that its rich text box shows
''' and "Práce" is offered as a group. It then opens the options window from the menu and checks
''' that the first slot's heading reads "Správce poznámek".
''' </summary>
Public Class OknaTests

    <Fact>
    Public Sub HlavníOknoAMožnostiSeOtevřou()
        NaVlákněOken(Sub()
                         Dim okno As Form1 = Spustit("")
                         Assert.True(okno.rtbox.Visible)
                         Assert.Contains("Práce", okno.cbSkupina.Items.Cast(Of String))
                         Dim nadpis As String = ""
                         Zprávy("OK", Sub() okno.cmiMožnostiOkna.PerformClick(), Sub(možnosti) nadpis = možnosti.bgSlot1.ValuesPrimary.Heading)
                         Assert.Equal("Správce poznámek", nadpis)
                         okno.Close()
                     End Sub)
    End Sub

End Class
