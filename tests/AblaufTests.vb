''' <summary>
''' Drives the form from the cooling case of KuehlfallEingeben, which starts at 9.5 to 15.1 h, into
''' three whole-form actions. Restart returns every caption, field and marker to its start state.
''' The re-test button makes a skipped finding be asked again. Cancelling the exit menu's dialog
''' leaves the window and the result as they were.
''' </summary>
Public Class AblaufTests

    <Fact>
    Public Sub RestartSetztAllesZurueck()
        Dim f As BrasaVex = Starten()
        KuehlfallEingeben(f)
        ' Level 6 of the eye conflicts with the cooling interval and shows Achtung, so the later
        ' check that Achtung is hidden proves that Restart resets it.
        Eingeben(f, "6")

        f.Restart()

        Assert.Equal("BrasaVex deathtime 3.0", f.Text)
        Assert.Equal(0, f.Programmstelle)
        Assert.Equal("Designation of case", f.lblEmpfehlung.Text)
        Assert.Equal("", f.fall)
        Assert.Equal("dd.mm.Year", f.lblDatum.Text)
        Assert.Equal("37.2", f.txtAtemp.Text)
        For Each Feld As TextBox In {f.txtTrek, f.txtTumg1, f.txtTumg2, f.txtGewicht1, f.txtGewicht2, f.txtFaktor1, f.txtFaktor2, f.txtElekA, f.lblFall, f.AnalogTxt}
            Assert.Equal("", Feld.Text)
        Next
        Assert.Equal("0 - xx", f.DezText.Text)
        Assert.False(f.Achtung.Visible)
        Assert.False(f.PictureBoxRecU.Visible)
        Assert.False(f.PictureBoxElekaO.Visible)
    End Sub

    <Fact>
    Public Sub ReTestFragtUebersprungeneBefundeErneut()
        Dim f As BrasaVex = Starten()
        KuehlfallEingeben(f)
        Eingeben(f, "1", "*", "*", "*")
        Assert.Equal("*", f.txtAtropin.Text)
        Assert.Equal("Acetylcholin (Y/N/ * )", f.lblEmpfehlung.Text)

        ' The skipped Atropin answer is cleared and asked again, while the skipped Imw answer
        ' keeps its star.
        f.comNeutest.PerformClick()

        Assert.Equal("", f.txtAtropin.Text)
        Assert.Equal("*", f.txtImw.Text)
        Assert.Equal("Atropin/Cyclopent (Y/N/ * )", f.lblEmpfehlung.Text)
        Eingeben(f, "Y")
        Assert.Equal(" 9.5 -  10.0", f.DezText.Text)
    End Sub

    <Fact>
    Public Sub EndeMitAbbrechenBehaeltDasFenster()
        Dim f As BrasaVex = Starten()
        KuehlfallEingeben(f)

        Antworten("Cancel")
        f.ExitToolStripMenuItem.PerformClick()

        Assert.True(f.Visible)
        Assert.Equal(" 9.5 -  15.1", f.DezText.Text)
    End Sub

End Class
