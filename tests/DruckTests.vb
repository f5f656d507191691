''' <summary>
''' Prints a case report through rtfDruck and checks its three pages. Every page carries the case,
''' time, result and date window. The first page lists the entered values, the second the cooling
''' interval and one paragraph per answered finding, and the third the notes. The second test builds
''' the notes page directly from DruckSeite3 for a case with no upper limit and so no date window.
''' </summary>
Public Class DruckTests

    ''' <summary>
    ''' Needs a printer; .ci/run and the README set up the PDF printer of CUPS.
    ''' </summary>
    <Fact>
    Public Sub DreiSeitenMitBefundenAbsaetzenUndNotizen()
        Dim f As BrasaVex = Starten()
        Eingeben(f, "Case 13 of the county court (2026-12)", "30", "15.12.2026", "10:30", "15", "18", "70", "80", "1", "1.6", "2", "Y", "N")
        f.rtfNotes.Text = "Body found in the cellar."
        Dim Seiten As New List(Of String)
        ' Records rtfDruck's text each time a page is printed, giving one entry per page for the
        ' checks below.
        AddHandler f.rtfDruck.PrintDocument.PrintPage, Sub(s, e) Seiten.Add(f.rtfDruck.Text)

        Antworten("OK")
        f.PrintFileToolStripMenuItem.PerformClick()

        Assert.Equal(3, Seiten.Count)
        For Each Seite As String In Seiten
            ' No text of the form xy followed by two digits may remain on any page.
            Assert.DoesNotMatch(New Regex("xy\d\d"), Seite)
            Assert.Contains("Case: Case 13 of the county court (2026-12)", Seite)
            Assert.Contains("Date; time of examination: 15/12/2026;   10:30", Seite)
            Assert.Contains("Result (hours post mortem):  9.7 -  11.0", Seite)
            Assert.Contains("Date window: Monday, 14/12/2026 23:30 to Tuesday, 15/12/2026 00:48", Seite)
        Next
        Assert.Contains("corrected for the body weight:  1.5", Seiten(0))
        Assert.Contains("Electrical excitability eye: 2", Seiten(0))
        Assert.Contains("Atropin / Cyclopent: N", Seiten(0))
        Assert.Contains("Idiomuscular contraction:  - ", Seiten(0))

        Assert.Contains("Cooling of the body:  9.7 to  18.9 hours post mortem", Seiten(1))
        Assert.Contains("Time since death: 9.7 to 11 hours post mortem", Seiten(1))
        ' Takes the lines after the time-since-death line, trimmed and without blank ones, so only
        ' the finding paragraphs are compared, in their order.
        Dim Absaetze As String() = Seiten(1).Substring(Seiten(1).IndexOf("Time since death: 9.7")).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Skip(1).Select(Function(z) z.Trim()).ToArray()
        Assert.Equal(New String() {
            "Electrical excitability eye: level 2. Lower limit 3.5 hours, upper limit 16 hours post mortem.",
            "Electrical excitability mouth: YES. Upper limit 11 hours post mortem.",
            "Atropin / Cyclopent: NO. Lower limit 3 hours post mortem."}, Absaetze)

        Assert.Contains("Notes:", Seiten(2))
        Assert.Contains("Body found in the cellar.", Seiten(2))
    End Sub

    <Fact>
    Public Sub NotizenSeiteAuchOhneObereGrenze()
        Dim f As BrasaVex = Starten()
        ' Level 0 of the eye gives at least 5 h and no upper limit, so there is no date window.
        Eingeben(f, "Case 8", "*", "15.12.2026", "10:30", "0")
        Assert.Equal("5 - xx", f.DezText.Text)
        Assert.Equal("", f.AnalogTxt.Text)
        f.rtfNotes.Text = "Body found in the cellar."

        Dim Seite As New RichTextBox With {.Rtf = f.DruckSeite3()}

        Assert.Contains("Notes:" & vbLf & "Body found in the cellar.", Seite.Text)
    End Sub

End Class
