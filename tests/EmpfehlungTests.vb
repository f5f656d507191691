Public Class EmpfehlungTests

    Private Shared Sub Antwort(ByVal f As BrasaVex, ByVal Text As String, ByVal Naechste As String)
        Eingeben(f, Text)
        Assert.Equal(Naechste, f.lblEmpfehlung.Text)
    End Sub

    <Fact>
    Public Sub BefundeEngenDasIntervallEinBisEnde()
        Dim f As BrasaVex = Starten()
        Eingeben(f, "Case 8", "*", "15.12.2026", "10:30")

        Antwort(f, "5", "Electrical excitability mouth (Y/N/ * )")
        Antwort(f, "Y", "Rigor beginning (Y/N/ * )")
        Antwort(f, "N", "Lividity beginning (Y/N/ * )")
        Antwort(f, "Y", "Lividity thumb pressure (Y/N/ * )")
        Antwort(f, "Y", "Lividity maximum (Y/N/ * )")
        Antwort(f, "N", "Lividity confluction (Y/N/ * )")
        Antwort(f, "Y", "Zsako's phenomenon (Y/N/ * )")
        Antwort(f, "N", "Idiomuscular contraction (Y/N/ * )")
        Antwort(f, "Y", "Atropin/Cyclopent (Y/N/ * )")
        Antwort(f, "Y", "Tropicamid (Y/N/ * )")
        Antwort(f, "N", "Complete shifting of livores (Y/N/ * )")
        Antwort(f, "N", "End")

        ' Tropicamid N sets the lower limit 5 h; rigor beginning N and level 5 of the eye the
        ' upper limit 7 h.
        Assert.Equal(" 5.0 -  7.0", f.DezText.Text)
        Assert.True(f.PictureBoxTropU.Visible)
        Assert.True(f.PictureBoxRigbO.Visible)
        Assert.True(f.PictureBoxElekaO.Visible)
        Assert.False(f.PictureBoxLivvU.Visible)
        Assert.Equal(Color.DarkRed, f.txtTropi.ForeColor)
        Assert.Equal(Color.Black, f.txtLivorV.ForeColor)
        Assert.False(f.Achtung.Visible)
        ' At "End" the criteria table opens: twelve findings and the cooling row marked "*".
        Assert.True(f.livListe1.Visible)
        Assert.Equal(13, f.livListe1.Items.Count)
    End Sub

    <Fact>
    Public Sub WidersprechendeBefundeZeigenAchtung()
        Dim f As BrasaVex = Starten()
        KuehlfallEingeben(f)

        ' Level 6 of the eye allows at most 6 h, the cooling at least 9.5 h.
        Eingeben(f, "6")

        Assert.Equal(" 9.5 -  6.0", f.DezText.Text)
        Assert.True(f.Achtung.Visible)
        Assert.Equal(Color.FromArgb(255, 192, 192), f.AnalogTxt.BackColor)
    End Sub

    <Fact>
    Public Sub OffeneGrundbeobachtungWirdVorDerDetailfrageErfragt()
        Dim f As BrasaVex = Starten()
        KuehlfallEingeben(f)

        Antwort(f, "1", "Electrical excitability mouth (Y/N/ * )")
        Antwort(f, "*", "Idiomuscular contraction (Y/N/ * )")
        Antwort(f, "*", "Atropin/Cyclopent (Y/N/ * )")
        Antwort(f, "*", "Acetylcholin (Y/N/ * )")
        ' Rigor reestablishment (9.5 h) lies in 9.5 to 15.1 h, but rigor beginning is still open:
        ' it is asked first, then the detail.
        Antwort(f, "*", "Rigor beginning (Y/N/ * )")
        Antwort(f, "Y", "Reestablishment of rigor (Y/N/ * )")
        Antwort(f, "Y", "End")
    End Sub

End Class
