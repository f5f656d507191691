''' <summary>
''' Saves an entered case with notes to a file under the temp folder, loads it into a second form,
''' and checks that the listed fields, result, caption, prompt, marker and notes come back. A second
''' test opens the notes box by menu, fills it, and closes it both by menu and by leaving it.
''' </summary>
Public Class FallTests

    <Fact>
    Public Sub GespeicherterFallKommtBeimLadenZurueck()
        Dim Ordner As String = IO.Path.Combine(IO.Path.GetTempPath(), "DeathTimeFall")
        ' Starting from an empty folder keeps a file from an earlier run from satisfying the
        ' existence check.
        If IO.Directory.Exists(Ordner) Then IO.Directory.Delete(Ordner, True)
        IO.Directory.CreateDirectory(Ordner)
        Dim Datei As String = IO.Path.Combine(Ordner, "Case 12.dtd")
        Dim f As BrasaVex = Starten()
        Eingeben(f, "Case 11", "30", "15.12.2026", "10:30", "15", "18", "70", "80", "1", "1.6", "2", "Y")
        f.NotesToolStripMenuItem.PerformClick()
        Tippen(f.rtfNotes, "Body found in the cellar.")

        Antworten("Save", Datei)
        f.SavesAsToolStripMenuItem.PerformClick()
        ' Saving also writes an .rtf file with the same name beside the case file.
        Assert.True(IO.File.Exists(IO.Path.ChangeExtension(Datei, ".rtf")))

        Dim g As BrasaVex = Starten()
        Antworten("Open", Datei)
        g.LoadToolStripMenuItem.PerformClick()

        For Each Name As String In {"lblFall", "lblDatum", "lblZeit", "txtAtemp", "txtTrek", "txtTumg1", "txtTumg2", "txtGewicht1", "txtGewicht2", "txtFaktor1", "txtFaktor2", "txtFaktor46", "txtFaktor57", "txtElekA", "txtElekM", "txtAtropin", "DezText", "AnalogTxt"}
            ' The controls are read by reflection as non-public instance properties and compared
            ' trimmed, so the leading space of formatted numbers does not matter.
            Dim Feld = GetType(BrasaVex).GetProperty(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Assert.Equal(CType(Feld.GetValue(f), TextBox).Text.Trim(), CType(Feld.GetValue(g), TextBox).Text.Trim())
        Next
        Assert.Equal(" 9.7 -  11.0", g.DezText.Text)
        Assert.Equal("BrasaVex deathtime 3.0   -   Case 11", g.Text)
        Assert.Equal("End", g.lblEmpfehlung.Text)
        Assert.True(g.PictureBoxElekmO.Visible)
        Assert.Equal("Body found in the cellar.", g.rtfNotes.Text.Trim())
    End Sub

    <Fact>
    Public Sub NotizenOeffnenNehmenTextAufUndSchliessen()
        Dim f As BrasaVex = Starten()

        f.NotesToolStripMenuItem.PerformClick()
        Assert.True(f.rtfNotes.Visible)
        Tippen(f.rtfNotes, "Body found in the cellar.")
        Assert.Equal("Body found in the cellar.", f.rtfNotes.Text)
        f.NotesToolStripMenuItem.PerformClick()
        Assert.False(f.rtfNotes.Visible)

        f.NotesToolStripMenuItem.PerformClick()
        ' Leaving the box hides it and keeps the text typed earlier.
        Verlassen(f.rtfNotes)
        Assert.False(f.rtfNotes.Visible)
        Assert.Equal("Body found in the cellar.", f.rtfNotes.Text)
    End Sub

End Class
