''' <summary>
''' Starting the form asks for a case designation; entering one stores it, shows it in the label and
''' title, then prompts for rectal temperature.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub FallnameWirdUebernommenUndRektaltemperaturErfragt()
        Dim f As BrasaVex = Starten()
        Assert.True(f.Visible)
        Assert.Equal("Designation of case", f.lblEmpfehlung.Text)

        Eingeben(f, "Case 7")

        Assert.Equal("Case 7", f.fall)
        Assert.Equal("Case 7", f.lblFall.Text)
        Assert.Equal("BrasaVex deathtime 3.0   -   Case 7", f.Text)
        Assert.Equal("Rectal temperature (Exit method by * )", f.lblEmpfehlung.Text)
        ' Programmstelle 1 goes with the rectal temperature prompt.
        Assert.Equal(1, f.Programmstelle)
    End Sub

End Class
