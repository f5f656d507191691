' Fills and prints the third report page, loads a stored case into the form, switches the form
' between an editable mode and a read-only directed mode, and filters typed input for case number,
' date, time and temperatures. The shared fields fall, datum, uhrzeit, trek and the like feed
' prgEintragLaden. The focus-loss handlers write the cleaned box text back into them. The caption
' of comSichern is the mode flag: "Edit" means the data boxes can be edited, and Umschalt flips
' it. A Khaki back colour on the cooling-formula boxes is a second flag, set when the rectal
' temperature is "*". While it is present, both branches of Umschalt leave those boxes alone.
Option Strict Off
Option Explicit On

Partial Public Class BrasaVex
    Inherits System.Windows.Forms.Form

    'Funktion, um "Seite3"-RTF-Anweisungsdatei f³llen
    Public Function DruckSeite3() As Object

        'Anweisungstext bereitstellen und alle ZValue holen
        rtfDruck.Rtf = My.Resources.vrl4
        ' The raw RTF markup of the template is scanned, not its plain text, so markers are found
        ' in the markup and values are spliced into it as they are.
        Dim Anweisung As String = rtfDruck.Rtf 'Text-Anweisungsdatei
        Dim Laenge, n As Integer
        Dim lagerD, Einsatz, lagerZ, Marke As String
        'Blattkopf Filiale f³llen
        Laenge = Len(Anweisung)
        n = 1
        ' A Do loop is used because the string changes length with each replacement; Laenge is
        ' recomputed after every insert so the loop test follows the current length.
        Do While n <= Laenge
            ' Each position is read as a four-character window; near the end Mid$ returns fewer
            ' than four characters, which can never match a marker.
            Marke = Mid$(Anweisung, n, 4)
            Select Case Marke

                Case "xy01" ' Zimmer in Filiale f³llen
                    ' An empty value is printed as " - ". Every Einsatz is therefore at least one
                    ' character long, so the position adjustment below never moves n backwards.
                    If liznem <> "" Then Einsatz = liznem Else Einsatz = " - "
                    ' Removes the four marker characters at n to n+3 and puts the value in their
                    ' place. Example: with Anweisung = "abxy01cd" (length 8) and n = 3, Left gives
                    ' "ab" and Right takes 8 - 3 - 3 = 2 characters "cd", giving "ab" & Einsatz &
                    ' "cd".
                    Anweisung = Strings.Left(Anweisung, n - 1) & Einsatz & Strings.Right(Anweisung, Len(Anweisung) - n - 3)
                    Laenge = Len(Anweisung)
                    ' Moves n to the last inserted character so that the loop continues right after
                    ' the value and never searches the inserted text for markers.
                    n = n + Len(Einsatz) - 1

                Case "xy02" ' Fall-Nummer in Fall f³llen
                    If fall <> "" Then Einsatz = fall Else Einsatz = " - "
                    Anweisung = Strings.Left(Anweisung, n - 1) & Einsatz & Strings.Right(Anweisung, Len(Anweisung) - n - 3)
                    Laenge = Len(Anweisung)
                    n = n + Len(Einsatz) - 1

                Case "xy03" '	Datum und Zeit in Datum-Zeit-Feld f³llen
                    If lblDatum.Text <> "" Then lagerD = lblDatum.Text Else lagerD = " - "
                    If lblZeit.Text <> "" Then lagerZ = lblZeit.Text Else lagerZ = " - "
                    ' Date and time share one field, joined by a semicolon and three spaces; each
                    ' part falls back to " - " on its own, so a missing time still prints the
                    ' date.
                    Einsatz = lagerD & ";   " & lagerZ
                    Anweisung = Strings.Left(Anweisung, n - 1) & Einsatz & Strings.Right(Anweisung, Len(Anweisung) - n - 3)
                    Laenge = Len(Anweisung)
                    n = n + Len(Einsatz) - 1

                Case "xy04" ' Dezimalzeit in directedTxt f³llen
                    ' The decimal-time and analog texts are copied exactly as shown in their
                    ' boxes, with no further formatting.
                    If DezText.Text <> "" Then Einsatz = DezText.Text Else Einsatz = " - "
                    Anweisung = Strings.Left(Anweisung, n - 1) & Einsatz & Strings.Right(Anweisung, Len(Anweisung) - n - 3)
                    Laenge = Len(Anweisung)
                    n = n + Len(Einsatz) - 1

                Case "xy05" ' Todeszeitindikator in empfTrotzem-Feld f³llen
                    If AnalogTxt.Text <> "" Then Einsatz = AnalogTxt.Text Else Einsatz = " - "
                    Anweisung = Strings.Left(Anweisung, n - 1) & Einsatz & Strings.Right(Anweisung, Len(Anweisung) - n - 3)
                    Laenge = Len(Anweisung)
                    n = n + Len(Einsatz) - 1

            End Select
            n = n + 1
        Loop

        'Rest
        Laenge = Len(Anweisung)
        ' The notes marker is handled in a separate second pass. For evaluates Laenge once, so
        ' this pass only looks at positions up to the length the string had before the notes went
        ' in, and n is not moved past inserted text.
        For n = 1 To Laenge
            Select Case Mid$(Anweisung, n, 4)

                Case "xy06" ' Notes (Neuansatz4) in ... f³llen
                    ' The test uses the plain text, but the RTF markup of the notes is inserted,
                    ' so their formatting is carried onto the page; notes that hold only
                    ' formatting count as empty.
                    If rtfNotes.Text <> "" Then Einsatz = rtfNotes.Rtf Else Einsatz = " - "
                    Anweisung = Strings.Left(Anweisung, n - 1) & Einsatz & Strings.Right(Anweisung, Len(Anweisung) - n - 3)

            End Select
            ' The return value is reassigned on every pass, so the caller receives the string as
            ' it stands after the last position; with an empty template the body never runs and
            ' the function returns Nothing.
            DruckSeite3 = Anweisung

        Next

    End Function

    'Menu-Ansteuerungen
    '_______________________________________________________

    'Druck-Menu-Punkt
    '_______________________________________________________
    Private Sub PrintFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintFileToolStripMenuItem.Click
        ' DruckSeite1 runs before the dialog opens, so its work is done even when the user cancels
        ' and nothing is printed.
        DruckSeite1()
        PrintDialog1.Document = rtfDruck.PrintDocument
        If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The same rtfDruck control serves every page, and DruckSeite3 overwrites its content
            ' at its start, so each SelPrint must run before the next page routine.
            rtfDruck.SelPrint()
            DruckSeite2()
            rtfDruck.SelPrint()
            ' The third page is printed only when the notes box has text.
            If rtfNotes.Text <> "" Then  ' Todeszeitindikator
                Dim Seite3 As String = DruckSeite3()
                ' DruckSeite3 leaves the unfilled template in rtfDruck, so the filled string it
                ' returns has to be loaded back before printing.
                rtfDruck.Rtf = Seite3
                rtfDruck.SelPrint()
            End If
        End If
    End Sub

    'Sub, um unter Laden & Ansehen in Directed die Umgebung zu richten
    Public Sub prgEintragLaden()
        Dim Umwandlung As String

        ' Copies the shared case fields into the form. Boxes below are written only when their
        ' value counts as set, so an unset value leaves the box's current text in place.
        lblFall.Text = fall
        lblDatum.Text = datum
        lblZeit.Text = uhrzeit
        ' Zero means "not entered" for air temperature. Str writes the number with a point as
        ' decimal separator and a leading space for non-negative values; the text then passes
        ' through KommaPunkt and Komma before it reaches the box.
        If atemp <> 0 Then Umwandlung = KommaPunkt(Str(atemp)) : txtAtemp.Text = Komma(Umwandlung)
        ' Records of version V3 mark unset rectal and ambient temperatures with 99, all others
        ' with 0. A value of 0 is therefore shown for V3 records, and 99 is shown for others.
        Select Case Version
            Case "V3"
                If trek <> 99 Then Umwandlung = KommaPunkt(Str(trek)) : txtTrek.Text = Komma(Umwandlung)
                If tumg(1) <> 99 Then Umwandlung = KommaPunkt(Str(tumg(1))) : txtTumg1.Text = Komma(Umwandlung)
                If tumg(2) <> 99 Then Umwandlung = KommaPunkt(Str(tumg(2))) : txtTumg2.Text = Komma(Umwandlung)

            Case Else
                If trek <> 0 Then Umwandlung = KommaPunkt(Str(trek)) : txtTrek.Text = Komma(Umwandlung)
                If tumg(1) <> 0 Then Umwandlung = KommaPunkt(Str(tumg(1))) : txtTumg1.Text = Komma(Umwandlung)
                If tumg(2) <> 0 Then Umwandlung = KommaPunkt(Str(tumg(2))) : txtTumg2.Text = Komma(Umwandlung)

        End Select
        ' Weights and factors 4 and 5 are shown whenever they are nonzero, negatives included;
        ' factors 6 and 7 go to txtFaktor46 and txtFaktor57 only when positive.
        If gewicht(1) <> 0 Then Umwandlung = KommaPunkt(Str(gewicht(1))) : txtGewicht1.Text = Komma(Umwandlung)
        If gewicht(2) <> 0 Then Umwandlung = KommaPunkt(Str(gewicht(2))) : txtGewicht2.Text = Komma(Umwandlung)
        If faktor(4) <> 0 Then Umwandlung = KommaPunkt(Str(faktor(4))) : txtFaktor1.Text = Komma(Umwandlung)
        If faktor(5) <> 0 Then Umwandlung = KommaPunkt(Str(faktor(5))) : txtFaktor2.Text = Komma(Umwandlung)
        If faktor(6) > 0 Then Umwandlung = KommaPunkt(Str(faktor(6))) : txtFaktor46.Text = Komma(Umwandlung)
        If faktor(7) > 0 Then Umwandlung = KommaPunkt(Str(faktor(7))) : txtFaktor57.Text = Komma(Umwandlung)
        ' A "*" in criterion 17 triggers AbkuehlungNO before any criterion box is filled; the loop
        ' below also writes that "*" into txtTrek.
        If kriterium(17, 1) = "*" Then AbkuehlungNO()

        ' Indexes 1 to 16 map one to one onto the criterion boxes; an empty entry leaves its box
        ' untouched.
        For n As Integer = 1 To 17
            If kriterium(n, 1) <> "" Then
                Select Case n
                    Case 1 : txtLivorB.Text = kriterium(n, 1)
                    Case 2 : txtLivorK.Text = kriterium(n, 1)
                    Case 3 : txtLivorM.Text = kriterium(n, 1)
                    Case 4 : txtLivorD.Text = kriterium(n, 1)
                    Case 5 : txtRigorB.Text = kriterium(n, 1)
                    Case 6 : txtRigorM.Text = kriterium(n, 1)
                    Case 7 : txtElekA.Text = kriterium(n, 1)
                    Case 8 : txtElekM.Text = kriterium(n, 1)
                    Case 9 : txtZsako.Text = kriterium(n, 1)
                    Case 10 : txtImw.Text = kriterium(n, 1)
                    Case 11 : txtAtropin.Text = kriterium(n, 1)
                    Case 12 : txtTropi.Text = kriterium(n, 1)
                    Case 13 : txtAch.Text = kriterium(n, 1)
                    Case 14 : txtLivorV.Text = kriterium(n, 1)
                    Case 15 : txtLivorU.Text = kriterium(n, 1)
                    Case 16 : txtRigorW.Text = kriterium(n, 1)
                    Case 17
                End Select
                ' Index 17 has no box of its own: a "*" there replaces whatever temperature was
                ' just written to txtTrek from trek.
                If n = 17 Then
                    If kriterium(n, 1) = "*" Then txtTrek.Text = kriterium(n, 1)
                End If
            End If
        Next
        ' RigorAnz, LivorAnz and zeit run once, after every box has been filled.
        RigorAnz()
        LivorAnz()
        zeit()

        'falls welche geladen werden, die anzusehen StATT bearbeiten:
        If comSichern.Text = "Edit" Then Umschalt()
        ' From here the form is always in directed mode, because the line above toggles only when
        ' the mode was "Edit".
        AnzEmpfehlung()
        txtEingabe.Text = ""
        ' The directed input box is emptied and limited to a single character before it takes
        ' focus.
        txtEingabe.MaxLength = 1
        txtEingabe.Focus()
    End Sub

    'Structur-Sub
    '############################################################################################
    'Hier wird der Bildschirm auf Eingabemodus "Selbst" oder "Gef³hrt" geschaltet
    '############################################################################################
    Public Sub Umschalt()
        ' Each call flips the mode held in comSichern.Text. The list livListe1 is closed first, as
        ' in most handlers here.
        Beep()
        If livListe1.Visible = True Then livListe1.Visible = False
        ' Any caption other than "Edit" takes the Else branch, which unlocks the boxes and sets
        ' the caption to "Edit".
        If comSichern.Text = "Edit" Then


            '1. Anzeige EingabeWerte bearbeiten
            txtEingabe.Enabled = True
            txtEingabe.ReadOnly = False
            lblEmpfehlung.Visible = True
            txtEingabe.Visible = True
            shpGefuehrt.BackColor = Color.LightGreen
            shpSelbst.BackColor = Color.LightSalmon
            txtEingabe.Focus()
            shpSichern.BackColor = Color.Maroon
            comSichern.Text = "Directed"


            '2. Eingabeinhalt sperren
            lblFall.ReadOnly = True
            ' Read-only stops typing, and the disabling further down stops these boxes from taking
            ' focus, so their GotFocus and LostFocus handlers cannot be reached by the user in
            ' directed mode.
            lblDatum.ReadOnly = True
            lblZeit.ReadOnly = True
            txtAtemp.ReadOnly = True
            txtTrek.ReadOnly = True
            txtRigorB.ReadOnly = True
            txtRigorM.ReadOnly = True
            txtLivorB.ReadOnly = True
            txtLivorD.ReadOnly = True
            txtLivorM.ReadOnly = True
            txtLivorK.ReadOnly = True
            txtElekA.ReadOnly = True
            txtElekM.ReadOnly = True
            txtAtropin.ReadOnly = True
            txtTropi.ReadOnly = True
            txtAch.ReadOnly = True
            txtZsako.ReadOnly = True
            txtImw.ReadOnly = True
            txtLivorV.ReadOnly = True
            txtLivorU.ReadOnly = True
            txtRigorW.ReadOnly = True

            '3. Eingabeinhalt nicht anw‰hlbar machen
            lblFall.Enabled = False
            lblDatum.Enabled = False
            lblZeit.Enabled = False
            txtAtemp.Enabled = False
            txtTrek.Enabled = False
            txtRigorB.Enabled = False
            txtRigorM.Enabled = False
            txtLivorB.Enabled = False
            txtLivorD.Enabled = False
            txtLivorM.Enabled = False
            txtLivorK.Enabled = False
            txtElekA.Enabled = False
            txtElekM.Enabled = False
            txtAtropin.Enabled = False
            txtTropi.Enabled = False
            txtAch.Enabled = False
            txtImw.Enabled = False
            txtZsako.Enabled = False
            txtLivorV.Enabled = False
            txtLivorU.Enabled = False
            txtRigorW.Enabled = False

            'nur bei Nicht-vorher-Abkuehlung
            If txtTumg1.BackColor <> Color.Khaki Then
                ' Khaki is set by txtTrek_LostFocus when the rectal temperature is "*". In that
                ' state these boxes are already locked and stay Khaki, so only the other state is
                ' handled here.
                txtTumg1.ReadOnly = True
                txtTumg2.ReadOnly = True
                txtGewicht1.ReadOnly = True
                txtGewicht2.ReadOnly = True
                txtFaktor1.ReadOnly = True
                txtFaktor2.ReadOnly = True

                txtTumg1.Enabled = False
                txtTumg2.Enabled = False
                txtGewicht1.Enabled = False
                txtGewicht2.Enabled = False
                txtFaktor1.Enabled = False
                txtFaktor2.Enabled = False

                ' The back colour is copied from txtAtropin so these boxes match the other data
                ' boxes.
                txtTumg1.BackColor = txtAtropin.BackColor
                txtTumg2.BackColor = txtAtropin.BackColor
                txtGewicht1.BackColor = txtAtropin.BackColor
                txtGewicht2.BackColor = txtAtropin.BackColor
                txtFaktor1.BackColor = txtAtropin.BackColor
                txtFaktor2.BackColor = txtAtropin.BackColor
            End If

            ' Grenzbildner runs after the switch in both directions.
            Grenzbildner()

        Else

            '1. Anzeige EingabeWerte nicht bearbeiten
            txtEingabe.Enabled = False
            txtEingabe.ReadOnly = True
            lblEmpfehlung.Visible = False
            txtEingabe.Visible = False
            shpGefuehrt.BackColor = Color.LightSalmon
            shpSelbst.BackColor = Color.LightGreen
            shpSichern.BackColor = Color.DarkGreen
            comSichern.Text = "Edit"

            '2. Eingabeinhalt freigeben
            lblFall.ReadOnly = False
            lblDatum.ReadOnly = False
            lblZeit.ReadOnly = False
            txtAtemp.ReadOnly = False
            txtTrek.ReadOnly = False
            txtRigorB.ReadOnly = False
            txtRigorM.ReadOnly = False
            txtLivorB.ReadOnly = False
            txtLivorD.ReadOnly = False
            txtLivorM.ReadOnly = False
            txtLivorK.ReadOnly = False
            txtElekA.ReadOnly = False
            txtElekM.ReadOnly = False
            txtAtropin.ReadOnly = False
            txtTropi.ReadOnly = False
            txtAch.ReadOnly = False
            txtImw.ReadOnly = False
            txtZsako.ReadOnly = False
            txtLivorV.ReadOnly = False
            txtLivorU.ReadOnly = False
            txtRigorW.ReadOnly = False

            '3. Eingabeinhalt anw‰hlbar machen
            lblFall.Enabled = True
            lblDatum.Enabled = True
            lblZeit.Enabled = True
            txtAtemp.Enabled = True
            txtTrek.Enabled = True
            txtRigorB.Enabled = True
            txtRigorM.Enabled = True
            txtLivorB.Enabled = True
            txtLivorD.Enabled = True
            txtLivorM.Enabled = True
            txtLivorK.Enabled = True
            txtElekA.Enabled = True
            txtElekM.Enabled = True
            txtAtropin.Enabled = True
            txtTropi.Enabled = True
            txtAch.Enabled = True
            txtImw.Enabled = True
            txtZsako.Enabled = True
            txtLivorV.Enabled = True
            txtLivorU.Enabled = True
            txtRigorW.Enabled = True

            'nur bei Nicht-vorher-Abkuehlung
            If txtTumg1.BackColor <> Color.Khaki Then
                ' The cooling-formula boxes are unlocked only when they are not Khaki; with a "*"
                ' rectal temperature they stay locked even in edit mode.
                txtTumg1.ReadOnly = False
                txtTumg2.ReadOnly = False
                txtGewicht1.ReadOnly = False
                txtGewicht2.ReadOnly = False
                txtFaktor1.ReadOnly = False
                txtFaktor2.ReadOnly = False

                txtTumg1.Enabled = True
                txtTumg2.Enabled = True
                txtGewicht1.Enabled = True
                txtGewicht2.Enabled = True
                txtFaktor1.Enabled = True
                txtFaktor2.Enabled = True

                txtTumg1.BackColor = txtAtropin.BackColor
                txtTumg2.BackColor = txtAtropin.BackColor
                txtGewicht1.BackColor = txtAtropin.BackColor
                txtGewicht2.BackColor = txtAtropin.BackColor
                txtFaktor1.BackColor = txtAtropin.BackColor
                txtFaktor2.BackColor = txtAtropin.BackColor
            End If

            ' Edit mode starts with the cursor in the rectal temperature box.
            txtTrek.Focus()

            'Analog-Faktoren
            Grenzbildner()
        End If
    End Sub

    ' oben: Grafik-Switch Edit/Directed
    'Ersatz f³r Taste F1
    '_______________________________________________________
    Private Sub comSichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comSichern.Click
        'Bearbeitung oder Empfehlung
        Umschalt()
    End Sub

    '_______________________________________________________
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Ende()
    End Sub

    'Datum-Eingabe
    '_______________________________________________________
    Private Sub comDatum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comDatum.Click
        Dim Tage As String

        If livListe1.Visible = True Then livListe1.Visible = False
        ' The date and time buttons act only in edit mode, so directed mode cannot change the
        ' stored case time.
        If comSichern.Text = "Edit" Then
            ' DateString gives the system date as MM-dd-yyyy. Characters 4 to 5 (day), 1 to 2
            ' (month) and the last four (year) are put together as dd.MM.yyyy.
            Tage = DateString
            Tage = Mid$(Tage, 4, 2) & "." & Strings.Left(Tage, 2) & "." & Strings.Right(Tage, 4)
            lblDatum.Text = Tage
            datum = lblDatum.Text
            ' MinMaxAnz runs after datum is stored, the same order as in lblDatum_LostFocus.
            MinMaxAnz()
        End If
    End Sub

    'Zeit-Eingabe
    '_______________________________________________________
    Private Sub comZeit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comZeit.Click
        If livListe1.Visible Then livListe1.Visible = False
        If comSichern.Text = "Edit" Then
            ' TimeString gives the system time in 24-hour HH:mm:ss form, which is stored
            ' unchanged.
            lblZeit.Text = TimeString
            uhrzeit = lblZeit.Text
            MinMaxAnz()
        End If
    End Sub

    'Laden & Ansehen Events
    'Fall-Nummer-Eingabe mit Ausschluss von Mustern
    '_______________________________________________________
    Private Sub lblFall_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblFall.GotFocus
        If livListe1.Visible Then livListe1.Visible = False
    End Sub

    Private Sub lblFall_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblFall.KeyPress

        ' Works as a whitelist: a matching case does nothing and lets the key through, and any
        ' other key is swallowed by setting Handled. Asc returns the code in the system ANSI code
        ' page, so the umlaut and 128 cases depend on that page.
        Select Case Asc(e.KeyChar)

        Case 48 To 57    ' numerisch
        Case 65 To 90    ' gro?
        Case 97 To 122    ' klein
        Case 40 To 41    ' Klammern
        Case 44 To 45    ' Komma-Minus
        Case 35    ' Raute
        Case 252    ' ue
        Case 228    ' ae
        Case 246    ' oe
        Case 196    ' Ae
        Case 214    ' Oe
        Case 220    ' Ue
        Case 36    ' Dollar
        Case 128    ' Euro
        Case 223    ' scharf-s
        Case 8    ' L?schen
        Case 32    ' Leer
        Case Else

            e.Handled = True
        End Select
    End Sub

    Private Sub lblFall_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblFall.LostFocus
        Dim lager As String
        Dim i As Integer

        'Muster ausgrenzen
        lager = lblFall.Text
        ' Each listed character is replaced one for one by "-", so the length stays the same and
        ' the bound taken at the start stays valid. Example: "A/12:3" becomes "A-12-3". The set is
        ' the characters Windows forbids in file names plus the point. None of them passes the
        ' KeyPress filter, so this catches pasted text.
        For i = 1 To Len(lager)
            Select Case Asc(Mid$(lager, i, 1))

            Case 47, 92, 46, 58, 34, 42, 63, 60, 62, 124    ' Schr‰geln, Punkt, Doppelpunkt, Anf¸hrung, *, ?, kleiner als, gr?sser als, |

                lager = Strings.Left(lager, i - 1) & "-" & Strings.Right(lager, Len(lager) - i)

            End Select
        Next

        lblFall.Text = lager
        ' The cleaned text becomes the shared case number and also appears in the window title.
        fall = lblFall.Text

        Me.Text = "BrasaVex deathtime 3.0   -   " & fall

    End Sub

    'DATUM - Eintragung und -Pr³fung
    '_______________________________________________________
    Private Sub lblDatum_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDatum.GotFocus
        If livListe1.Visible Then livListe1.Visible = False
    End Sub

    Private Sub lblDatum_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblDatum.KeyPress
        Dim eingabe As Integer

        eingabe = Asc(e.KeyChar)
        ' Only digits, the point and backspace can be typed; the finished text is checked by
        ' E02Datum when the box loses focus.
        Select Case eingabe

        Case 48 To 57    ' numerisch
        Case 46    'Punkt
        Case 8    ' L?schen
        Case Else
            e.Handled = True
        End Select
    End Sub

    Private Sub lblDatum_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDatum.LostFocus
        Dim lager As String

        lager = lblDatum.Text
        ' Whatever E02Datum returns is both shown and stored as datum before MinMaxAnz runs.
        lblDatum.Text = E02Datum(lager)
        datum = lblDatum.Text
        MinMaxAnz()
    End Sub

    'Zeit-Eintragung und Pr³fung
    '_______________________________________________________
    Private Sub lblZeit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblZeit.GotFocus
        If livListe1.Visible Then livListe1.Visible = False
    End Sub

    Private Sub lblZeit_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblZeit.LostFocus
        Dim lager As String

        lager = lblZeit.Text
        ' Whatever E03Zeit returns is both shown and stored as uhrzeit before MinMaxAnz runs.
        lblZeit.Text = E03Zeit(lager)
        uhrzeit = lblZeit.Text
        MinMaxAnz()
    End Sub

    Private Sub lblZeit_keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lblZeit.KeyPress
        Dim eingabe As Integer

        eingabe = Asc(e.KeyChar)
        ' Only digits, the colon and backspace can be typed.
        Select Case eingabe

        Case 48 To 57    ' numerisch
        Case 58    'Doppelpunkt
        Case 8    ' L?schen
        Case Else
            e.Handled = True

        End Select
    End Sub

    'TEMPERATUR - Luft
    '_______________________________________________________
    Private Sub txtAtemp_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAtemp.GotFocus
        If livListe1.Visible Then livListe1.Visible = False
        ' The box text is passed through LeerWeg every time the box gains focus, before any
        ' typing.
        txtAtemp.Text = LeerWeg(txtAtemp.Text)
    End Sub

    Private Sub txtAtemp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAtemp.KeyPress
        Dim eingabe As Integer
        Dim teil As String
        Dim i As Integer

        eingabe = Asc(e.KeyChar)
        ' Digits and backspace always pass. A point or comma passes only while the text holds no
        ' point, comma or "*", so at most one decimal separator can be typed; for example, after
        ' "12," a "." is rejected. Minus is not accepted, so no sign can be typed here.
        Select Case eingabe

        Case 48 To 57    ' numerisch (auch Eingabe von W und Z)
        Case 8 ' Back-Taste
        Case 44, 46    ' Punkt und Komma
            For i = 1 To Len(txtAtemp.Text)
                teil = Mid$(txtAtemp.Text, i, 1)
                If teil = "." Then e.Handled = True : Exit For
                If teil = "," Then e.Handled = True : Exit For
                If teil = "*" Then e.Handled = True : Exit For
            Next
        Case Else
            e.Handled = True

        End Select
    End Sub

    Private Sub txtatemp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAtemp.LostFocus
        Dim lager As String

        lager = txtAtemp.Text
        ' The box shows the text returned by E05Atemp, and zeit runs afterwards.
        lager = E05Atemp(lager)
        txtAtemp.Text = lager
        zeit()
    End Sub

    'TEMPERATUR - Rektal
    '_______________________________________________________
    Private Sub txtTrek_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTrek.GotFocus
        If livListe1.Visible Then livListe1.Visible = False
        txtTrek.Text = LeerWeg(txtTrek.Text)
    End Sub

    Private Sub txtTrek_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTrek.KeyPress
        Dim eingabe As Integer
        Dim teil As String
        Dim i As Integer

        eingabe = Asc(e.KeyChar)
        ' A "*" is accepted only in an empty box, and once it is there no digit, point or comma
        ' passes. A minus is accepted only as the first character, and only one decimal separator
        ' can be typed. Example: typing "-", "3", "7", ",", "5" gives "-37,5", while "*" followed
        ' by "5" stays "*".
        Select Case eingabe

        Case 48 To 57    ' numerisch (auch Eingabe von W und Z)
            For i = 1 To Len(txtTrek.Text)
                teil = Mid$(txtTrek.Text, i, 1)
                If teil = "*" Then e.Handled = True
            Next
        Case 8 ' Back-Taste
        Case 45    ' Minus
            If Len(txtTrek.Text) <> 0 Then e.Handled = True ' Darf nur am Anfang vorkommen
        Case 44, 46    ' Punkt und Komma
            For i = 1 To Len(txtTrek.Text)
                teil = Mid$(txtTrek.Text, i, 1)
                If teil = "." Then e.Handled = True : Exit For
                If teil = "," Then e.Handled = True : Exit For
                If teil = "*" Then e.Handled = True : Exit For
            Next
        Case 42    ' Stern
            If Len(txtTrek.Text) > 0 Then e.Handled = True
        Case Else
            e.Handled = True
        End Select
    End Sub

    Private Sub txtTrek_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTrek.LostFocus
        Dim lager As String

        lager = txtTrek.Text
        ' The result of E01Trek decides the state below: exactly "*" locks the cooling-formula
        ' boxes, and any other result unlocks them.
        lager = E01Trek(lager)
        txtTrek.Text = lager

        '*aktivieren+ Rektaltemperatur
        If lager = "*" Then
            'noch vorher-abgekuehlt, also Formel teilweise ausblenden
            txtTumg1.ReadOnly = True
            txtTumg2.ReadOnly = True
            txtGewicht1.ReadOnly = True
            txtGewicht2.ReadOnly = True
            txtFaktor1.ReadOnly = True
            txtFaktor2.ReadOnly = True

            txtTumg1.Enabled = False
            txtTumg2.Enabled = False
            txtGewicht1.Enabled = False
            txtGewicht2.Enabled = False
            txtFaktor1.Enabled = False
            txtFaktor2.Enabled = False

            ' Umschalt reads this Khaki colour to keep the boxes locked when the mode switches.
            txtTumg1.BackColor = Color.Khaki
            txtTumg2.BackColor = Color.Khaki
            txtGewicht1.BackColor = Color.Khaki
            txtGewicht2.BackColor = Color.Khaki
            txtFaktor1.BackColor = Color.Khaki
            txtFaktor2.BackColor = Color.Khaki

        Else
            'nicht mehr vorher-abgekuehlt, also Formel wieder einblenden
            txtTumg1.ReadOnly = False
            txtTumg2.ReadOnly = False
            txtGewicht1.ReadOnly = False
            txtGewicht2.ReadOnly = False
            txtFaktor1.ReadOnly = False
            txtFaktor2.ReadOnly = False

            txtTumg1.Enabled = True
            txtTumg2.Enabled = True
            txtGewicht1.Enabled = True
            txtGewicht2.Enabled = True
            txtFaktor1.Enabled = True
            txtFaktor2.Enabled = True


            ' Restoring txtAtropin's colour clears the Khaki flag, so Umschalt once more locks and
            ' unlocks these boxes together with the rest.
            txtTumg1.BackColor = txtAtropin.BackColor
            txtTumg2.BackColor = txtAtropin.BackColor
            txtGewicht1.BackColor = txtAtropin.BackColor
            txtGewicht2.BackColor = txtAtropin.BackColor
            txtFaktor1.BackColor = txtAtropin.BackColor
            txtFaktor2.BackColor = txtAtropin.BackColor
        End If

        ' zeit runs in both cases, after the boxes have been set.
        zeit()
    End Sub

    'TUMGEBUNG - 1
    '_______________________________________________________
    Private Sub txtTumg1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTumg1.GotFocus
        If livListe1.Visible Then livListe1.Visible = False
        ' As in the other temperature boxes, the text passes through LeerWeg whenever the box
        ' gains focus.
        txtTumg1.Text = LeerWeg(txtTumg1.Text)
    End Sub
End Class
