' Runs a step-by-step entry dialog. Empfehlung reads the command box txtEingabe and uses the
' shared step counter Programmstelle to choose one step. That step checks one value, copies it to
' its display box, writes the next prompt into lblEmpfehlung and advances the counter. Steps 0 to
' 9 collect rectal temperature, date, time, an ambient temperature range, a body weight range and
' a corrective factor range in that order. Steps 10 to 25 each pass one mark to a handler that
' updates the shared table kriterium, where column 1 holds the mark and columns 2 and 3 hold
' values as strings, and then rerun Verteiler and AnzEmpfehlung. LivorAnz and RigorAnz copy the
' marks back into text boxes, so they must run after the table changes.
Partial Public Class BrasaVex
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets row 10 from the mark. "Y" stores "13" in column 3 and clears column 2, "N" stores "1.5"
    ''' in column 2 and clears column 3, and "" or "*" clear both values. Any other text leaves the
    ''' row unchanged, but txtImw and MinMaxAnz are still refreshed. The untyped parameter named
    ''' Text hides the form's own Text property inside this handler and the ones below, and it is
    ''' compared as a string.
    ''' </summary>
    Sub E22Imw(ByVal Text)
        Select Case Text

            Case ("Y")
                kriterium(10, 1) = "Y"
                kriterium(10, 2) = ""
                kriterium(10, 3) = "13"


            Case ("N")
                kriterium(10, 1) = "N"
                kriterium(10, 2) = "1.5"
                kriterium(10, 3) = ""
            Case ("")
                kriterium(10, 1) = ""
                kriterium(10, 2) = ""
                kriterium(10, 3) = ""
            Case ("*")
                kriterium(10, 1) = "*"
                kriterium(10, 2) = ""
                kriterium(10, 3) = ""

        End Select
        ' Shows the stored mark rather than the raw input, so unknown input displays whatever row
        ' 10 already held.
        txtImw.Text = kriterium(10, 1)

        MinMaxAnz()


    End Sub


    ''' <summary>
    ''' Accepts "Y" or "N" only while row 1 holds "Y"; otherwise row 14 keeps its old contents. "Y"
    ''' stores "6" in column 3, and "N" stores "2" in column 2.
    ''' </summary>
    Sub E23LivorV(ByVal Text)

        Select Case Text
            Case ("Y")
                Select Case kriterium(1, 1) = "Y"
                    Case (True)
                        kriterium(14, 1) = "Y"
                        kriterium(14, 2) = ""
                        kriterium(14, 3) = "6"
                        ' Entering "Y" here also empties row 15, because E25LivorU accepts row 15
                        ' only while row 14 is "N".
                        kriterium(15, 1) = ""
                        kriterium(15, 2) = ""
                        kriterium(15, 3) = ""
                End Select
            Case ("N")
                Select Case kriterium(1, 1) = "Y"
                    Case (True)
                        kriterium(14, 1) = "N"
                        kriterium(14, 2) = "2"
                        kriterium(14, 3) = ""
                End Select


            ' An empty mark clears row 14 unless row 1 is "*", in which case row 14 is left as it
            ' is.
            Case ("")
                Select Case kriterium(1, 1) = "*"
                    Case (True)
                    Case (False)
                        kriterium(14, 1) = ""
                        kriterium(14, 2) = ""
                        kriterium(14, 3) = ""
                End Select

            ' "*" marks rows 14 and 15 together and clears their values, without checking row 1.
            Case ("*")
                kriterium(14, 1) = "*"
                kriterium(14, 2) = ""
                kriterium(14, 3) = ""
                kriterium(15, 1) = "*"
                kriterium(15, 2) = ""
                kriterium(15, 3) = ""


        End Select
        ' LivorAnz comes before MinMaxAnz so the Livor text boxes already show the new marks.
        LivorAnz()
        MinMaxAnz()
    End Sub

    ''' <summary>
    ''' Same pattern as E23LivorV, but for row 16 and gated on row 5 holding "Y". "Y" puts "9.5" in
    ''' column 3, and "N" puts "2" in column 2.
    ''' </summary>
    Sub E24RigorW(ByVal Text)
        Select Case Text
            Case ("Y")
                Select Case kriterium(5, 1) = "Y"
                    Case (True)
                        kriterium(16, 1) = "Y"
                        kriterium(16, 2) = ""
                        kriterium(16, 3) = "9.5"
                End Select
            Case ("N")
                Select Case kriterium(5, 1) = "Y"
                    Case (True)
                        kriterium(16, 1) = "N"
                        kriterium(16, 2) = "2"
                        kriterium(16, 3) = ""
                End Select


            ' An empty mark clears row 16 unless row 5 is "*".
            Case ("")
                Select Case kriterium(5, 1) = "*"
                    Case (True)
                    Case (False)
                        kriterium(16, 1) = ""
                        kriterium(16, 2) = ""
                        kriterium(16, 3) = ""
                End Select

            Case ("*")
                kriterium(16, 1) = "*"
                kriterium(16, 2) = ""
                kriterium(16, 3) = ""
        End Select
        ' RigorAnz re-reads row 5 and can override this handler. For example, entering "*" while
        ' row 5 is "N" marks row 16 "*", and RigorAnz then empties row 16 again.
        RigorAnz()
        MinMaxAnz()
    End Sub

    ''' <summary>
    ''' Accepts "Y" or "N" only while row 1 is "Y" and row 14 is "N". "Y" stores "24" in column 3,
    ''' and "N" stores "4" in column 2.
    ''' </summary>
    Sub E25LivorU(ByVal Text)
        Select Case Text
            Case ("Y")
                Select Case (kriterium(1, 1) = "Y") And (kriterium(14, 1) = "N") And (kriterium(14, 1) <> "*")
                    Case (True)
                        kriterium(15, 1) = "Y"
                        kriterium(15, 2) = ""
                        kriterium(15, 3) = "24"
                End Select

            Case ("N")
                Select Case (kriterium(1, 1) = "Y") And (kriterium(14, 1) = "N") And (kriterium(14, 1) <> "*")
                    Case (True)
                        kriterium(15, 1) = "N"
                        kriterium(15, 2) = "4"
                        kriterium(15, 3) = ""
                End Select


            ' An empty mark clears row 15 unless row 1 is "*".
            Case ("")
                Select Case kriterium(1, 1) = "*"
                    Case (True)
                    Case (False)
                        kriterium(15, 1) = ""
                        kriterium(15, 2) = ""
                        kriterium(15, 3) = ""
                End Select

            Case ("*")
                kriterium(15, 1) = "*"
                kriterium(15, 2) = ""
                kriterium(15, 3) = ""
            ' Any other text changes nothing in the table, but the displays below are still
            ' refreshed.
            Case Else

        End Select
        LivorAnz()
        MinMaxAnz()
    End Sub


    ''' <summary>
    ''' Normalises rows 5, 6 and 16 from the mark in row 5. "N" gives row 5 the value "7" in column
    ''' 3 and empties rows 6 and 16, "" clears all three rows, and "*" marks all three rows "*". "Y"
    ''' or any other mark leaves the table untouched. In every case the three marks are then shown.
    ''' </summary>
    Sub RigorAnz()
        Dim rigor As String

        rigor = kriterium(5, 1)

        Select Case rigor
            Case ("N")
                ' Rewrites the mark it just matched, so only the value columns and the dependent
                ' rows change.
                kriterium(5, 1) = "N"
                kriterium(5, 2) = ""
                kriterium(5, 3) = "7"
                kriterium(6, 1) = ""
                kriterium(6, 2) = ""
                kriterium(6, 3) = ""
                kriterium(16, 1) = ""
                kriterium(16, 2) = ""
                kriterium(16, 3) = ""


            Case ("")
                kriterium(5, 1) = ""
                kriterium(5, 2) = ""
                kriterium(5, 3) = ""
                kriterium(6, 1) = ""
                kriterium(6, 2) = ""
                kriterium(6, 3) = ""
                kriterium(16, 1) = ""
                kriterium(16, 2) = ""
                kriterium(16, 3) = ""

            Case ("*")
                kriterium(5, 1) = "*"
                kriterium(5, 2) = ""
                kriterium(5, 3) = ""
                kriterium(6, 1) = "*"
                kriterium(6, 2) = ""
                kriterium(6, 3) = ""
                kriterium(16, 1) = "*"
                kriterium(16, 2) = ""
                kriterium(16, 3) = ""

        End Select
        txtRigorB.Text = kriterium(5, 1)
        txtRigorM.Text = kriterium(6, 1)
        txtRigorW.Text = kriterium(16, 1)


    End Sub

    ''' <summary>
    ''' Only copies the column 1 marks into their boxes and never changes the table. Rows 4, 3 and 2
    ''' go to the D, M and K boxes, in that order.
    ''' </summary>
    Sub LivorAnz()

        txtLivorB.Text = kriterium(1, 1)
        txtLivorD.Text = kriterium(4, 1)
        txtLivorM.Text = kriterium(3, 1)
        txtLivorK.Text = kriterium(2, 1)
        txtLivorV.Text = kriterium(14, 1)
        txtLivorU.Text = kriterium(15, 1)

    End Sub

    ''' <summary>
    ''' Called once per entered command, and each call handles only the current step. When a checker
    ''' returns an empty result, the step number stays the same, so the same prompt must be answered
    ''' again.
    ''' </summary>
    Sub Empfehlung()

        Dim Eingabe As String 'Variable zur speicherung des Kommandos

        ' Read before any branch runs. In steps 1 to 9 it is replaced by the checker's result, and
        ' that result is written back into txtEingabe.
        Eingabe = txtEingabe.Text


        Select Case Programmstelle

            'Start
            Case 0
                ' Step 0 takes no input; it only shows the first prompt and clears the box.
                lblEmpfehlung.Text = "Rectal temperature (Exit method by * )"
                txtEingabe.Text = ""
                Programmstelle = 1

            Case 1
                ' Three outcomes follow from E01Trek's result: "*" skips the cooling data, ""
                ' keeps step 1, and anything else is taken as the temperature.
                Eingabe = E01Trek(Eingabe)
                txtTrek.Text = Eingabe
                txtEingabe.Text = Eingabe

                Select Case Eingabe
                    Case "*" 'Keine Leichenabkühlung erfassen
                        ' In this branch the range boxes keep their colour, and AbkuehlungNO runs
                        ' before the date prompt.
                        AbkuehlungNO()

                        lblEmpfehlung.Text = "Date of investigation (dd.mm.year)"
                        Dim s, t As String


                        ' DateString returns the current date as MM-dd-yyyy.
                        s = Microsoft.VisualBasic.DateAndTime.DateString

                        'Ausgabe der umgeformten Datumsangabe in der Textbox
                        t = Mid(s, 4, 2) & "." & Microsoft.VisualBasic.Left(s, 2) & "." & Microsoft.VisualBasic.Right(s, 4)

                        txtEingabe.Text = t

                        Programmstelle = 2

                    Case ""
                        Programmstelle = 1

                    Case Else
                        ' The six range boxes take the background colour of txtAtropin once a
                        ' temperature has been accepted.
                        txtTumg1.BackColor = txtAtropin.BackColor
                        txtTumg2.BackColor = txtAtropin.BackColor
                        txtGewicht1.BackColor = txtAtropin.BackColor
                        txtGewicht2.BackColor = txtAtropin.BackColor
                        txtFaktor1.BackColor = txtAtropin.BackColor
                        txtFaktor2.BackColor = txtAtropin.BackColor

                        lblEmpfehlung.Text = "Date of investigation (dd.mm.year)"

                        Dim s, t As String

                        s = Microsoft.VisualBasic.DateAndTime.DateString

                        'Ausgabe der umgeformten Datumsangabe in der Textbox
                        t = Mid(s, 4, 2) & "." & Microsoft.VisualBasic.Left(s, 2) & "." & Microsoft.VisualBasic.Right(s, 4)

                        txtEingabe.Text = t

                        Programmstelle = 2


                End Select

            Case 2
                ' An empty result from E02Datum means the date was rejected and step 2 repeats.
                Eingabe = E02Datum(Eingabe)
                txtEingabe.Text = Eingabe


                Select Case Eingabe
                    Case ""
                        Programmstelle = 2

                    Case Else

                        ' The accepted date is kept both on screen and in the field datum.
                        lblDatum.Text = Eingabe
                        datum = Eingabe

                        lblEmpfehlung.Text = "Time of investigation [hh:mm(:ss)]"

                        ' TimeString offers the current time as HH:mm:ss for the user to confirm
                        ' or edit.
                        txtEingabe.Text = Microsoft.VisualBasic.DateAndTime.TimeString


                        Programmstelle = 3

                End Select

            Case 3 'Zeit der Untersuchung festhalten

                Eingabe = E03Zeit(Eingabe) 'Eingabe kontrollieren
                txtEingabe.Text = Eingabe
                ' When row 17 is already marked "*", a valid time is stored and the flow goes
                ' straight to Verteiler and AnzEmpfehlung without asking for ambient temperature.
                ' Programmstelle is not set in this branch.
                If kriterium(17, 1) = "*" And Eingabe <> "" Then
                    lblZeit.Text = Eingabe
                    uhrzeit = Eingabe
                    Verteiler()
                    AnzEmpfehlung()
                    txtEingabe.Text = ""


                ElseIf Eingabe = "" Then
                    Programmstelle = 3

                Else
                    lblZeit.Text = Eingabe
                    uhrzeit = Eingabe

                    lblEmpfehlung.Text = "Range of ambient temperature, 1st value"
                    txtEingabe.Text = ""
                    Programmstelle = 4
                End If
            Case 4 'Ortstemperatur erfassen
                ' The first argument, 1 or 2, tells E04Tumg which end of the range is being
                ' entered.
                Eingabe = E04Tumg(1, Eingabe)
                txtEingabe.Text = Eingabe

                Select Case Eingabe
                    Case ("")
                        Programmstelle = 4
                    Case Else
                        txtTumg1.Text = Eingabe
                        lblEmpfehlung.Text = "Range of ambient temperature, 2nd value"
                        txtEingabe.Text = ""
                        Programmstelle = 5
                End Select

            Case 5 'Ortstemperatur erfassen 2
                Eingabe = E04Tumg(2, Eingabe)
                txtEingabe.Text = Eingabe

                Select Case Eingabe
                    Case ("")
                        Programmstelle = 5
                    Case Else
                        txtTumg2.Text = Eingabe
                        ' TumgOrd runs only when both range boxes hold a value.
                        Select Case (txtTumg1.Text = "") Or (txtTumg2.Text = "")
                            Case (True)
                            Case (False)
                                TumgOrd()
                        End Select
                        lblEmpfehlung.Text = "Range of body weight, 1st value"
                        txtEingabe.Text = ""
                        Programmstelle = 6
                End Select

            Case 6
                '1. Wert Körpergewicht erfassen
                Eingabe = E06Gewicht(1, Eingabe)
                txtEingabe.Text = Eingabe

                Select Case Eingabe
                    Case ("")
                        Programmstelle = 6

                    Case Else
                        txtGewicht1.Text = Eingabe
                        lblEmpfehlung.Text = "Range of body weight, 2nd value"
                        txtEingabe.Text = ""
                        Programmstelle = 7
                End Select

            Case 7

                '2. Wert Körpergewicht erfassen
                Eingabe = E06Gewicht(2, Eingabe)
                txtEingabe.Text = Eingabe

                Select Case Eingabe
                    Case ("")
                        Programmstelle = 7

                    Case Else
                        txtGewicht2.Text = Eingabe

                        ' This test reads the gewicht array rather than the text boxes. If either
                        ' entry is not positive, GewichtOrd is skipped.
                        If (gewicht(1) > 0) And (gewicht(2) > 0) Then
                            GewichtOrd()
                        End If

                        lblEmpfehlung.Text = "Range of corrective factor, 1st value"

                        txtEingabe.Text = ""
                        ' The c2 image is shown together with pict = 3 here and again in steps 8
                        ' and 9.
                        Picture1.Image = My.Resources.c2
                        Picture1.Visible = True
                        pict = 3
                        Programmstelle = 8
                End Select

            Case 8 'Korrekturfaktor 1. Wert erfassen

                ' Steps 8 and 9 re-show the image on every call, so it stays visible after a
                ' rejected entry.
                Picture1.Image = My.Resources.c2
                Picture1.Visible = True
                pict = 3

                ' The slot numbers 4 and 5 passed to E08Faktor match the faktor(4) and faktor(5)
                ' entries tested in step 9.
                Eingabe = E08Faktor(4, Eingabe)
                txtEingabe.Text = Eingabe

                Select Case Eingabe
                    Case ("")

                        Programmstelle = 8
                    Case Else

                        txtFaktor1.Text = Eingabe

                        lblEmpfehlung.Text = "Range of corrective factor, 2nd value"
                        txtEingabe.Text = ""

                        Picture1.Image = My.Resources.c2
                        Picture1.Visible = True
                        pict = 3

                        Programmstelle = 9
                End Select

            Case 9

                Picture1.Image = My.Resources.c2
                Picture1.Visible = True
                pict = 3

                Eingabe = E08Faktor(5, Eingabe)

                txtEingabe.Text = Eingabe

                Select Case Eingabe
                    Case ("")

                        Programmstelle = 9
                    Case Else

                        txtFaktor2.Text = Eingabe
                        txtEingabe.Text = ""
                        ' The image is hidden only after the second factor has been accepted.
                        Picture1.Visible = False

                        ' Interpolation needs ordered factors and both weights. If either factor
                        ' is not positive, both ordering and interpolation are skipped.
                        If (faktor(4) > 0) And (faktor(5) > 0) Then
                            'Faktoren wertmässig ordnen
                            FaktorOrd()

                            'Korrekturfaktoren für das Gewicht interpolieren
                            If (gewicht(1) > 0) And (gewicht(2) > 0) Then
                                Faktorkorrektur()
                            End If

                        End If
                        ' zeit runs before Verteiler and AnzEmpfehlung. This step does not set
                        ' Programmstelle itself.
                        Call zeit()

                        Call Verteiler()
                        Call AnzEmpfehlung()

                End Select


            Case 10
                ' Steps 10 to 25 pass the raw text to their handler without a checker. Empty input
                ' does nothing at all, so the prompt and the box stay as they are.
                Select Case Eingabe
                    Case ("")
                    Case Else

                        E10RigorB(Eingabe)
                        Call Verteiler()
                        Call AnzEmpfehlung()
                        txtEingabe.Text = ""
                        ' Steps 10 to 15 call MinMaxAnz after Verteiler and AnzEmpfehlung, while
                        ' steps 16 to 25 call it before them.
                        MinMaxAnz()
                End Select

            Case 11
                Select Case Eingabe
                    Case ("")
                    Case Else

                        E11RigorM(Eingabe)
                        Call Verteiler()
                        Call AnzEmpfehlung()
                        txtEingabe.Text = ""
                        MinMaxAnz()
                End Select

            Case 12
                Select Case Eingabe
                    Case ("")
                    Case Else

                        E12LivorB(Eingabe)
                        Call Verteiler()
                        Call AnzEmpfehlung()
                        txtEingabe.Text = ""
                        MinMaxAnz()
                End Select

            Case 13
                Select Case Eingabe
                    Case ("")
                    Case Else

                        E13LivorD(Eingabe)
                        Call Verteiler()
                        Call AnzEmpfehlung()
                        txtEingabe.Text = ""
                        MinMaxAnz()
                End Select

            Case 14
                Select Case Eingabe
                    Case ("")
                    Case Else

                        E14LivorM(Eingabe)
                        Call Verteiler()
                        Call AnzEmpfehlung()
                        txtEingabe.Text = ""
                        MinMaxAnz()
                End Select

            Case 15
                Select Case Eingabe
                    Case ("")
                    Case Else

                        E15LivorK(Eingabe)
                        Call Verteiler()
                        Call AnzEmpfehlung()
                        txtEingabe.Text = ""
                        MinMaxAnz()
                End Select

            Case 16
                Select Case Eingabe
                    Case ("")
                    Case Else

                        E16ElektrikA(Eingabe)
                        ' Step 16 also hides Picture1, which may still be showing from the factor
                        ' steps.
                        Picture1.Visible = False
                        MinMaxAnz()
                        Call Verteiler()
                        Call AnzEmpfehlung()
                        txtEingabe.Text = ""
                End Select

            Case 17 'Elektrische anregbarkeit Mund erfassen
                Select Case Eingabe
                    Case ("")
                    Case Else

                        E17ElektrikM(Eingabe)
                        MinMaxAnz()
                        Call Verteiler()
                        Call AnzEmpfehlung()
                        txtEingabe.Text = ""
                End Select

            Case 18 'Atropin Pupille erfassen
                Select Case Eingabe
                    Case ("")
                    Case Else

                        E18Atropin(Eingabe)
                        MinMaxAnz()
                        Call Verteiler()
                        Call AnzEmpfehlung()
                        txtEingabe.Text = ""
                End Select

            Case 19
                Select Case Eingabe
                    Case ("")
                    Case Else

                        E19Tropi(Eingabe)
                        MinMaxAnz()
                        Call Verteiler()
                        Call AnzEmpfehlung()
                        txtEingabe.Text = ""
                End Select

            Case 20
                Select Case Eingabe
                    Case ("")
                    Case Else

                        E20Ach(Eingabe)
                        MinMaxAnz()
                        Call Verteiler()
                        Call AnzEmpfehlung()
                        txtEingabe.Text = ""
                End Select

            Case 21
                Select Case Eingabe
                    Case ("")
                    Case Else

                        E21Zsako(Eingabe)
                        MinMaxAnz()
                        Call Verteiler()
                        Call AnzEmpfehlung()
                        txtEingabe.Text = ""
                End Select

            Case 22
                Select Case Eingabe
                    Case ("")
                    Case Else

                        ' E22Imw calls MinMaxAnz itself, so MinMaxAnz runs twice in this step.
                        E22Imw(Eingabe)
                        MinMaxAnz()
                        Call Verteiler()
                        Call AnzEmpfehlung()
                        txtEingabe.Text = ""

                End Select

            Case 23
                Select Case Eingabe
                    Case ("")
                    Case Else

                        ' E23LivorV already refreshes the Livor boxes and MinMaxAnz before this
                        ' step calls MinMaxAnz again.
                        E23LivorV(Eingabe)
                        MinMaxAnz()
                        Call Verteiler()
                        Call AnzEmpfehlung()
                        txtEingabe.Text = ""

                End Select

            Case 24
                Select Case Eingabe
                    Case ("")
                    Case Else

                        ' E24RigorW already runs RigorAnz, so the table is normalised before
                        ' Verteiler reads it.
                        E24RigorW(Eingabe)
                        MinMaxAnz()
                        Call Verteiler()
                        Call AnzEmpfehlung()
                        txtEingabe.Text = ""

                End Select

            Case 25
                Select Case Eingabe
                    Case ("")
                    Case Else

                        ' E25LivorU may leave row 15 unchanged when its preconditions fail, but
                        ' the recommendation is still recalculated.
                        E25LivorU(Eingabe)
                        MinMaxAnz()
                        Call Verteiler()
                        Call AnzEmpfehlung()
                        txtEingabe.Text = ""

                End Select

            Case 26 'End

                ' Step 26 ignores input, refreshes the limits and shows "End". Programmstelle
                ' stays at 26, so every further call repeats this.
                MinMaxAnz()
                lblEmpfehlung.Text = "End"
                txtEingabe.Text = ""

        End Select
    End Sub

End Class
