Public Class BearbeitenTests

    <Fact>
    Public Sub FelderGebenDasGleicheWieDieGefuehrteEingabe()
        Dim f As BrasaVex = Starten()
        f.comSichern.PerformClick()
        Assert.Equal("Edit", f.comSichern.Text)
        Assert.False(f.txtEingabe.Visible)

        Eintragen(f.lblDatum, "15.12.2026")
        Eintragen(f.lblZeit, "10:30")
        Eintragen(f.txtTrek, "30")
        Eintragen(f.txtTumg1, "20")
        Eintragen(f.txtTumg2, "20")
        Eintragen(f.txtGewicht1, "70")
        Eintragen(f.txtGewicht2, "70")
        Eintragen(f.txtFaktor1, "1")
        Eintragen(f.txtFaktor2, "1")
        Assert.Equal(" 9.5 -  15.1", f.DezText.Text)

        ' A lower-case y becomes "Y"; the finding limits the interval as in directed mode.
        Eintragen(f.txtElekM, "y")
        Assert.Equal("Y", f.txtElekM.Text)
        Assert.Equal(" 9.5 -  11.0", f.DezText.Text)
        Assert.True(f.PictureBoxElekmO.Visible)
    End Sub

    <Fact>
    Public Sub FalscheEingabenWerdenAbgewiesenOderZurueckgesetzt()
        Dim f As BrasaVex = Starten()
        KuehlfallEingeben(f)
        f.comSichern.PerformClick()

        ' Not below the rectal temperature: the previous ambient value comes back.
        Eintragen(f.txtTumg1, "35")
        Assert.Equal(" 20.0", f.txtTumg1.Text)
        ' Above 43 degrees: the previous starting temperature comes back.
        Eintragen(f.txtAtemp, "50")
        Assert.Equal(" 37.2", f.txtAtemp.Text)
        ' A weight takes no minus and no second separator.
        Eintragen(f.txtGewicht1, "-7.5.")
        Assert.Equal(" 7.5", f.txtGewicht1.Text)
        ' A finding takes only Y, N and "*".
        Eintragen(f.txtAtropin, "x")
        Assert.Equal("", f.txtAtropin.Text)
    End Sub

    <Fact>
    Public Sub NachSternBleibtDieRektaltemperaturBearbeitbar()
        Dim f As BrasaVex = Starten()
        Eingeben(f, "Case 8", "*", "15.12.2026", "10:30")
        f.comSichern.PerformClick()

        ' Pre-cooling locks ambient, weight and factor only; a rectal value unlocks them again.
        Assert.True(f.txtAtemp.Enabled)
        Eintragen(f.txtTrek, "30")
        Assert.True(f.txtTumg1.Enabled)
        Assert.NotEqual(Color.Khaki, f.txtTumg1.BackColor)
    End Sub

End Class
