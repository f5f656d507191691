''' <summary>
''' Checks two display toggles. Button1 shows and hides the criteria table livListe1, which has one
''' row per answered finding with its bounds, plus the cooling row. Clicks on Picture1 switch pict
''' between 3 and 4 and change the picture each time.
''' </summary>
Public Class AnzeigeTests

    <Fact>
    Public Sub ZeitrahmenZeigtJedesBeantworteteKriterium()
        Dim f As BrasaVex = Starten()
        KuehlfallEingeben(f)
        ' Level 2 of the eye is the only finding answered, so the table holds just its row and the
        ' cooling row.
        Eingeben(f, "2")

        f.Button1.PerformClick()

        Assert.True(f.livListe1.Visible)
        Assert.Equal(2, f.livListe1.Items.Count)
        Dim Auge As ListViewItem = f.livListe1.Items(0)
        Assert.Equal(New String() {"Electrical excitability eye", "2", "3.5", "16", "", ""},
                     Auge.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray())
        Dim Kuehlung As ListViewItem = f.livListe1.Items(1)
        Assert.Equal(New String() {"Cooling body", "Y", " 9.5", " 15.1", "Min", "Max"},
                     Kuehlung.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray())

        f.Button1.PerformClick()
        Assert.False(f.livListe1.Visible)
    End Sub

    <Fact>
    Public Sub KlickAufDieFaktortafelWechseltDasBild()
        Dim f As BrasaVex = Starten()
        Eingeben(f, "Case 7", "30", "15.12.2026", "10:30", "20", "20", "70", "70")
        Assert.Equal(3, f.pict)
        Dim c2 As Image = f.Picture1.Image

        Klicken(f.Picture1)
        Assert.Equal(4, f.pict)
        Assert.NotSame(c2, f.Picture1.Image)

        Klicken(f.Picture1)
        Assert.Equal(3, f.pict)
    End Sub

End Class
