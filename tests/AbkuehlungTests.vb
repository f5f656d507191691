Public Class AbkuehlungTests

    ' Rectal 30, ambient 20 and 20, 70 kg twice, factor 1 twice: all three passes of abkuehlung see
    ' the same inputs. By its formula lambda = 70^-0.625 * -1.2815 + 0.0284 = -0.06166, and
    ' 1.25 e^(lambda t) - 0.25 e^(5 lambda t) = (30 - 20) / (37.2 - 20) = 0.581 gives t = 12.26,
    ' taken as 12.3 h; the share 0.581 is at least 0.5, so the margin is 2.8 h: 9.5 to 15.1 h.
    <Fact>
    Public Sub KuehlfallGibtZeitfensterUndKalender()
        Dim f As BrasaVex = Starten()
        KuehlfallEingeben(f)

        Assert.Equal(" 9.5 -  15.1", f.DezText.Text)
        ' 10:30 on 15.12.2026 less 15.1 h and less 9.5 h.
        Assert.Equal("Monday, 14/12/2026 19:24 to " & vbCrLf & "Tuesday, 15/12/2026 01:00", f.AnalogTxt.Text)
        Assert.Equal("Electrical excitability eye (0-6 / * )", f.lblEmpfehlung.Text)
        Assert.True(f.PictureBoxRecU.Visible)
        Assert.True(f.PictureBoxRecO.Visible)
    End Sub

    <Fact>
    Public Sub FaktorAb14WirdFuerDasGewichtKorrigiert()
        Dim f As BrasaVex = Starten()
        Eingeben(f, "Case 7", "30", "15.12.2026", "10:30", "15", "18", "70", "80", "1.6", "1.3")

        ' Ordered to 1.3 (with 70 kg) and 1.6 (with 80 kg); only 1.6 reaches 1.399 and is
        ' corrected, by Faktorkorrektur's formula, to 1.53, shown as 1.5.
        Assert.Equal(" 1.3", f.txtFaktor1.Text)
        Assert.Equal(" 1.6", f.txtFaktor2.Text)
        Assert.Equal("", f.txtFaktor46.Text)
        Assert.Equal(" 1.5", f.txtFaktor57.Text)
    End Sub

    <Fact>
    Public Sub SternUeberspringtDieAbkuehlung()
        Dim f As BrasaVex = Starten()
        Eingeben(f, "Case 8", "*")
        Assert.Equal("Date of investigation (dd.mm.year)", f.lblEmpfehlung.Text)
        Eingeben(f, "15.12.2026", "25:00")
        Assert.Equal(3, f.Programmstelle)
        Eingeben(f, "10:30")

        Assert.Equal(16, f.Programmstelle)
        Assert.Equal("Electrical excitability eye (0-6 / * )", f.lblEmpfehlung.Text)
        Assert.Equal(Color.Khaki, f.txtTumg1.BackColor)
        Assert.Equal("0 - xx", f.DezText.Text)
    End Sub

    <Fact>
    Public Sub UngueltigeZeitUndUmgebungUeberRektaltemperaturWerdenAbgelehnt()
        Dim f As BrasaVex = Starten()
        Eingeben(f, "Case 7", "30", "15.12.2026", "25:00")

        Assert.Equal(3, f.Programmstelle)
        Assert.Equal("Hr:Mi:Se", f.lblZeit.Text)
        Eingeben(f, "10:30", "35")

        Assert.Equal(4, f.Programmstelle)
        Assert.Equal("", f.txtTumg1.Text)
        Eingeben(f, "")
        Assert.Equal(4, f.Programmstelle)
    End Sub

End Class
