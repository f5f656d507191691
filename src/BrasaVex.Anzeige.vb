' Holds display routines of the BrasaVex form that turn shared form-level state into what the user
' sees, plus two checks on typed values. Grenzbildner reads columns 5 and 6 of kriterium rows 1 to
' 17 and recolours the matching text boxes and toggles two picture boxes per row. Realzeit turns
' the min and max hour values into a weekday-and-date range before the datum/uhrzeit moment.
' AnzEmpfehlung sets the prompt for the current Programmstelle and can jump the flow to step 26.
' E01Trek and E02Datum take raw text and return the text to show, and E01Trek also updates trek
' and, for "*", clears row 17 of kriterium and the tumg, gewicht and faktor arrays with their
' boxes. Each routine reads or writes these shared fields, so results depend on them being set
' before the call.
Partial Public Class BrasaVex
    Inherits Form

    ''' <summary>
    ''' Each kriterium row from 1 to 17 is tied to one input box and a U/O pair of picture boxes. A
    ''' non-empty column 5 shows the U picture, and a non-empty column 6 shows the O picture. If
    ''' either is non-empty, the box text turns dark red; otherwise it is set back to black. Every
    ''' control is set explicitly in both directions, so calling this again after kriterium changes
    ''' clears stale highlights.
    ''' </summary>
    Public Sub Grenzbildner()
        ' Row 1 pattern, repeated for rows 2 to 16: any empty-string test on column 5 or 6 drives
        ' both the colour and the two picture boxes independently, so a row with only column 6
        ' filled is red with just the O picture visible.
        If kriterium(1, 5) <> "" Or kriterium(1, 6) <> "" Then
            txtLivorB.ForeColor = Color.DarkRed
        Else
            txtLivorB.ForeColor = Color.Black
        End If
        If kriterium(1, 5) <> "" Then PictureBoxLivbU.Visible = True Else PictureBoxLivbU.Visible = False
        If kriterium(1, 6) <> "" Then PictureBoxLivbO.Visible = True Else PictureBoxLivbO.Visible = False
        If kriterium(2, 5) <> "" Or kriterium(2, 6) <> "" Then
            txtLivorK.ForeColor = Color.DarkRed
        Else
            txtLivorK.ForeColor = Color.Black
        End If
        If kriterium(2, 5) <> "" Then PictureBoxLivkU.Visible = True Else PictureBoxLivkU.Visible = False
        If kriterium(2, 6) <> "" Then PictureBoxLivkO.Visible = True Else PictureBoxLivkO.Visible = False
        If kriterium(3, 5) <> "" Or kriterium(3, 6) <> "" Then
            txtLivorM.ForeColor = Color.DarkRed
        Else
            txtLivorM.ForeColor = Color.Black
        End If
        If kriterium(3, 5) <> "" Then PictureBoxLivmU.Visible = True Else PictureBoxLivmU.Visible = False
        If kriterium(3, 6) <> "" Then PictureBoxLivmO.Visible = True Else PictureBoxLivmO.Visible = False
        If kriterium(4, 5) <> "" Or kriterium(4, 6) <> "" Then
            txtLivorD.ForeColor = Color.DarkRed
        Else
            txtLivorD.ForeColor = Color.Black
        End If
        If kriterium(4, 5) <> "" Then PictureBoxLivdU.Visible = True Else PictureBoxLivdU.Visible = False
        If kriterium(4, 6) <> "" Then PictureBoxLivdO.Visible = True Else PictureBoxLivdO.Visible = False
        If kriterium(5, 5) <> "" Or kriterium(5, 6) <> "" Then
            txtRigorB.ForeColor = Color.DarkRed
        Else
            txtRigorB.ForeColor = Color.Black
        End If
        If kriterium(5, 5) <> "" Then PictureBoxRigbU.Visible = True Else PictureBoxRigbU.Visible = False
        If kriterium(5, 6) <> "" Then PictureBoxRigbO.Visible = True Else PictureBoxRigbO.Visible = False
        If kriterium(6, 5) <> "" Or kriterium(6, 6) <> "" Then
            txtRigorM.ForeColor = Color.DarkRed
        Else
            txtRigorM.ForeColor = Color.Black
        End If
        If kriterium(6, 5) <> "" Then PictureBoxRigmU.Visible = True Else PictureBoxRigmU.Visible = False
        If kriterium(6, 6) <> "" Then PictureBoxRigmO.Visible = True Else PictureBoxRigmO.Visible = False
        If kriterium(7, 5) <> "" Or kriterium(7, 6) <> "" Then
            txtElekA.ForeColor = Color.DarkRed
        Else
            txtElekA.ForeColor = Color.Black
        End If
        If kriterium(7, 5) <> "" Then PictureBoxElekaU.Visible = True Else PictureBoxElekaU.Visible = False
        If kriterium(7, 6) <> "" Then PictureBoxElekaO.Visible = True Else PictureBoxElekaO.Visible = False
        If kriterium(8, 5) <> "" Or kriterium(8, 6) <> "" Then
            txtElekM.ForeColor = Color.DarkRed
        Else
            txtElekM.ForeColor = Color.Black
        End If
        If kriterium(8, 5) <> "" Then PictureBoxElekmU.Visible = True Else PictureBoxElekmU.Visible = False
        If kriterium(8, 6) <> "" Then PictureBoxElekmO.Visible = True Else PictureBoxElekmO.Visible = False
        If kriterium(9, 5) <> "" Or kriterium(9, 6) <> "" Then
            txtZsako.ForeColor = Color.DarkRed
        Else
            txtZsako.ForeColor = Color.Black
        End If
        If kriterium(9, 5) <> "" Then PictureBoxZsaU.Visible = True Else PictureBoxZsaU.Visible = False
        If kriterium(9, 6) <> "" Then PictureBoxZsaO.Visible = True Else PictureBoxZsaO.Visible = False
        If kriterium(10, 5) <> "" Or kriterium(10, 6) <> "" Then
            txtImw.ForeColor = Color.DarkRed
        Else
            txtImw.ForeColor = Color.Black
        End If
        If kriterium(10, 5) <> "" Then PictureBoxImwU.Visible = True Else PictureBoxImwU.Visible = False
        If kriterium(10, 6) <> "" Then PictureBoxImwO.Visible = True Else PictureBoxImwO.Visible = False
        If kriterium(11, 5) <> "" Or kriterium(11, 6) <> "" Then
            txtAtropin.ForeColor = Color.DarkRed
        Else
            txtAtropin.ForeColor = Color.Black
        End If
        If kriterium(11, 5) <> "" Then PictureBoxAtroU.Visible = True Else PictureBoxAtroU.Visible = False
        If kriterium(11, 6) <> "" Then PictureBoxAtroO.Visible = True Else PictureBoxAtroO.Visible = False
        If kriterium(12, 5) <> "" Or kriterium(12, 6) <> "" Then
            txtTropi.ForeColor = Color.DarkRed
        Else
            txtTropi.ForeColor = Color.Black
        End If
        If kriterium(12, 5) <> "" Then PictureBoxTropU.Visible = True Else PictureBoxTropU.Visible = False
        If kriterium(12, 6) <> "" Then PictureBoxTropO.Visible = True Else PictureBoxTropO.Visible = False
        If kriterium(13, 5) <> "" Or kriterium(13, 6) <> "" Then
            txtAch.ForeColor = Color.DarkRed
        Else
            txtAch.ForeColor = Color.Black
        End If
        If kriterium(13, 5) <> "" Then PictureBoxAceU.Visible = True Else PictureBoxAceU.Visible = False
        If kriterium(13, 6) <> "" Then PictureBoxAceO.Visible = True Else PictureBoxAceO.Visible = False
        If kriterium(14, 5) <> "" Or kriterium(14, 6) <> "" Then
            txtLivorV.ForeColor = Color.DarkRed
        Else
            txtLivorV.ForeColor = Color.Black
        End If
        If kriterium(14, 5) <> "" Then PictureBoxLivvU.Visible = True Else PictureBoxLivvU.Visible = False
        If kriterium(14, 6) <> "" Then PictureBoxLivvO.Visible = True Else PictureBoxLivvO.Visible = False
        If kriterium(15, 5) <> "" Or kriterium(15, 6) <> "" Then
            txtLivorU.ForeColor = Color.DarkRed
        Else
            txtLivorU.ForeColor = Color.Black
        End If
        If kriterium(15, 5) <> "" Then PictureBoxlivuU.Visible = True Else PictureBoxlivuU.Visible = False
        If kriterium(15, 6) <> "" Then PictureBoxLivuO.Visible = True Else PictureBoxLivuO.Visible = False
        If kriterium(16, 5) <> "" Or kriterium(16, 6) <> "" Then
            txtRigorW.ForeColor = Color.DarkRed
        Else
            txtRigorW.ForeColor = Color.Black
        End If
        If kriterium(16, 5) <> "" Then PictureBoxRigrU.Visible = True Else PictureBoxRigrU.Visible = False
        If kriterium(16, 6) <> "" Then PictureBoxRigrO.Visible = True Else PictureBoxRigrO.Visible = False
        ' Row 17 spans seven boxes rather than one, so all seven share the same colour decision.
        If kriterium(17, 5) <> "" Or kriterium(17, 6) <> "" Then
            txtTrek.ForeColor = Color.DarkRed
            txtTumg1.ForeColor = Color.DarkRed
            txtTumg2.ForeColor = Color.DarkRed
            txtGewicht1.ForeColor = Color.DarkRed
            txtGewicht2.ForeColor = Color.DarkRed
            txtFaktor1.ForeColor = Color.DarkRed
            txtFaktor2.ForeColor = Color.DarkRed
        Else
            txtTrek.ForeColor = Color.Black
            txtTumg1.ForeColor = Color.Black
            txtTumg2.ForeColor = Color.Black
            txtGewicht1.ForeColor = Color.Black
            txtGewicht2.ForeColor = Color.Black
            txtFaktor1.ForeColor = Color.Black
            txtFaktor2.ForeColor = Color.Black
        End If
        ' The pictures for row 17 follow the same column 5 / column 6 rule as the other rows.
        If kriterium(17, 5) <> "" Then PictureBoxRecU.Visible = True Else PictureBoxRecU.Visible = False
        If kriterium(17, 6) <> "" Then PictureBoxRecO.Visible = True Else PictureBoxRecO.Visible = False
    End Sub
    ''' <summary>
    ''' Subtracts min and max, both in hours, from the datum/uhrzeit moment and writes the resulting
    ''' span into AnalogTxt. The earlier end, from max, comes first and the later end, from min,
    ''' second. If either datum or uhrzeit is empty, the text is cleared instead.
    ''' </summary>
    Public Sub Realzeit()
        Dim datva As String
        Dim datst As String
        Dim warr As String = ""
        Dim warl As String = ""
        Dim st As String
        Dim va As String
        Dim stva As String
        Dim minva As Integer
        Dim stmax As Integer
        Dim restmin As Integer
        Dim restmax As Integer
        Dim mindat As Integer
        Dim maxdat As Integer
        ' Each hour value is split into whole hours and a minute remainder. For example, with min
        ' = 5.5 and rund1 returning 0.5 for 0.5, minva = 5, restmin = Int(60 * 0.5) = 30, and
        ' mindat = 5 * 60 + 30 = 330 minutes.
        minva = Int(min)
        restmin = Int(60 * rund1(min - minva))
        mindat = rund1((minva * 60) + restmin)
        stmax = Int(max)
        restmax = Int(60 * rund1(max - stmax))
        maxdat = rund1((stmax * 60) + restmax)
        ' Both date and time strings must be non-empty before concatenating, because DateAdd needs
        ' a parseable date-time string.
        If datum <> "" And uhrzeit <> "" Then
            datva = datum & " " & uhrzeit
            ' A negative "n" interval subtracts minutes, so datst is the later bound, mindat
            ' minutes before the given moment. The Date result is converted into the String
            ' variable.
            datst = DateAdd("n", -mindat, datva)
            ' Weekday returns 1 (vbSunday) through 7 (vbSaturday), and the Select turns that into
            ' an English day name for the display.
            va = Weekday(datst)
            Select Case va
                Case 0
                Case vbSunday
                    warr = "Sunday"
                Case vbMonday
                    warr = "Monday"
                Case vbTuesday
                    warr = "Tuesday"
                Case vbWednesday
                    warr = "Wednesday"
                Case vbThursday
                    warr = "Thursday"
                Case vbFriday
                    warr = "Friday"
                Case vbSaturday
                    warr = "Saturday"
            End Select
            ' The larger max offset gives st, the earlier bound of the range, which supplies warl.
            st = DateAdd("n", -maxdat, datva)
            stva = Weekday(st)
            Select Case stva
                Case 0
                Case vbSunday
                    warl = "Sunday"
                Case vbMonday
                    warl = "Monday"
                Case vbTuesday
                    warl = "Tuesday"
                Case vbWednesday
                    warl = "Wednesday"
                Case vbThursday
                    warl = "Thursday"
                Case vbFriday
                    warl = "Friday"
                Case vbSaturday
                    warl = "Saturday"
            End Select

            ' Only the first 16 characters of each converted date string are shown; the exact cut
            ' depends on how the current culture formats the date.
            AnalogTxt.Text = warl & ", " & Microsoft.VisualBasic.Left((st), 16) & " to " & vbCrLf &
                              warr & ", " & Microsoft.VisualBasic.Left((datst), 16)
        Else

            AnalogTxt.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Shows the prompt for the input expected at the current Programmstelle step. Steps 10 and 27
    ''' share a prompt, and steps outside 10 to 27 leave the label unchanged.
    ''' </summary>
    Public Sub AnzEmpfehlung()
        Select Case Programmstelle
            Case 10, 27
                lblEmpfehlung.Text = "Rigor beginning (Y/N/ * )"
            Case 11
                lblEmpfehlung.Text = "Rigor maximum (Y/N/ * )"
            Case 12
                lblEmpfehlung.Text = "Lividity beginning (Y/N/ * )"
            Case 13
                lblEmpfehlung.Text = "Lividity thumb pressure (Y/N/ * )"
            Case 14
                lblEmpfehlung.Text = "Lividity maximum (Y/N/ * )"
            Case 15
                lblEmpfehlung.Text = "Lividity confluction (Y/N/ * )"
            Case 16
                lblEmpfehlung.Text = "Electrical excitability eye (0-6 / * )"
                ' A "~" in kriterium(17, 1) makes step 16 skip straight to the final step. It sets
                ' Programmstelle to 26, shows the notemp image and starts Timer3 with a 6000 ms
                ' interval, with pict and pictst both set to 1. Otherwise only the e2 image is
                ' shown and pict becomes 2.
                If kriterium(17, 1) = "~" Then
                    Umschalt()
                    txtElekA.Focus()
                    Picture1.Image = My.Resources.notemp
                    Programmstelle = 26
                    lblEmpfehlung.Text = "End"
                    Picture1.Visible = True
                    pictst = 1
                    pict = 1
                    Timer3.Enabled = "true"
                    Timer3.Interval = 6000
                Else
                    Picture1.Image = My.Resources.e2
                    Picture1.Visible = True
                    pict = 2
                End If
            Case 17
                lblEmpfehlung.Text = "Electrical excitability mouth (Y/N/ * )"
            Case 18
                lblEmpfehlung.Text = "Atropin/Cyclopent (Y/N/ * )"
            Case 19
                lblEmpfehlung.Text = "Tropicamid (Y/N/ * )"
            Case 20
                lblEmpfehlung.Text = "Acetylcholin (Y/N/ * )"
            Case 21
                lblEmpfehlung.Text = "Zsako's phenomenon (Y/N/ * )"
            Case 22
                lblEmpfehlung.Text = "Idiomuscular contraction (Y/N/ * )"
            Case 23
                lblEmpfehlung.Text = "Complete shifting of livores (Y/N/ * )"
            Case 24
                lblEmpfehlung.Text = "Reestablishment of rigor (Y/N/ * )"
            Case 25
                lblEmpfehlung.Text = "Incomplete shifting of livores (Y/N/ * )"
            Case 26
                lblEmpfehlung.Text = "End"
                ' At step 26, each call toggles the list. LivErstellen runs only on the call that
                ' makes it visible, so the list is rebuilt each time it is shown.
                If livListe1.Visible = True Then
                    livListe1.Visible = False
                Else
                    LivErstellen()
                    livListe1.Visible = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Validates typed text and updates trek, returning the text to display. Throughout, 99 in trek
    ''' and tumg marks "no value", and the previous trek is kept in loptrek so that rejected input
    ''' can fall back to it. Text is passed ByVal, so rewriting it inside changes only the returned
    ''' value.
    ''' </summary>
    Public Function E01Trek(Text As String)
        Dim i As Integer
        Dim loptrek As Single
        ' When liznem equals "trial version", any input is ignored and trek is forced to 27.4.
        If liznem = "trial version" Then
            trek = 27.4
            Text = KommaPunkt(Str(trek))
            Text = Komma(Text)
            E01Trek = Text
        Else
            loptrek = trek
            Text = LeerWeg(Text)
            Text = KommaPunkt(Text)
            ' Spaces are removed before the match, so a value typed with spaces is matched without
            ' them.
            Select Case Text
                Case ""
                    Text = ""
                    trek = 99
                ' A "*" resets everything tied to this input. Row 17 of kriterium keeps "*" in
                ' column 1 with columns 2 to 6 emptied, tumg is reset to 99, gewicht and faktor
                ' are reset to 0, and the related text boxes are emptied.
                Case "*"
                    Text = "*"
                    trek = 99
                    kriterium(17, 1) = "*"
                    For i = 2 To 6
                        kriterium(17, i) = ""
                    Next i
                    trek = 99
                    For i = 0 To 3
                        tumg(i) = 99
                    Next i
                    For i = 0 To 3
                        gewicht(i) = 0
                    Next i
                    For i = 0 To 7
                        faktor(i) = 0
                    Next i
                    txtTrek.Text = ""
                    txtTumg1.Text = ""
                    txtTumg2.Text = ""
                    txtGewicht1.Text = ""
                    txtGewicht2.Text = ""
                    txtFaktor1.Text = ""
                    txtFaktor2.Text = ""
                    txtFaktor46.Text = ""
                    txtFaktor57.Text = ""
                ' Lone signs and separators are treated as incomplete input. They restore the
                ' previous trek if one was set, or leave it unset with empty text.
                Case "-", ".", ",", "-,", "-.", "-*"
                    If loptrek <> 99 Then
                        trek = loptrek
                        Text = KommaPunkt(Str(trek))
                        Text = Komma(Text)
                    Else
                        Text = ""
                        trek = 99
                    End If
                Case Else
                    ' A number is accepted only when it is below atemp and above every
                    ' tumg(1)/tumg(2) that is not 99. For example, with atemp = 37, tumg(1) = 20
                    ' and tumg(2) = 99, "25" is kept, while "15" falls back to loptrek, or to
                    ' empty with trek = 99 if none was set.
                    trek = Val(Text)
                    trek = rund1(trek)
                    If trek < atemp Then

                        ' Each of the four combinations of set and unset tumg(1)/tumg(2) has its
                        ' own branch, so an unset bound is never compared.
                        If tumg(1) = 99 Then
                            If tumg(2) = 99 Then
                                Text = KommaPunkt(Str(trek))
                                Text = Komma(Text)
                            ElseIf trek > tumg(2) Then
                                Text = KommaPunkt(Str(trek))
                                Text = Komma(Text)
                            ElseIf loptrek <> 99 Then
                                trek = loptrek
                                Text = KommaPunkt(Str(trek))
                                Text = Komma(Text)
                            Else
                                Text = ""
                                trek = 99
                            End If
                        ElseIf tumg(2) = 99 Then
                            If trek > tumg(1) Then
                                Text = KommaPunkt(Str(trek))
                                Text = Komma(Text)
                            ElseIf loptrek <> 99 Then
                                trek = loptrek
                                Text = KommaPunkt(Str(trek))
                                Text = Komma(Text)
                            Else
                                Text = ""
                                trek = 99
                            End If
                        Else
                            If trek > tumg(1) And trek > tumg(2) Then
                                Text = KommaPunkt(Str(trek))
                                Text = Komma(Text)
                            ElseIf loptrek <> 99 Then
                                trek = loptrek
                                Text = KommaPunkt(Str(trek))
                                Text = Komma(Text)
                            Else
                                Text = ""
                                trek = 99
                            End If
                        End If
                    Else
                        ' A value at or above atemp is rejected with the same fallback to the
                        ' previous trek.
                        If loptrek <> 99 Then
                            trek = loptrek
                            Text = KommaPunkt(Str(trek))
                            Text = Komma(Text)
                        Else
                            Text = ""
                            trek = 99
                        End If
                    End If
            End Select
            E01Trek = Text
        End If
    End Function
    ''' <summary>
    ''' Returns the date part of any text that IsDate accepts, converted back to a string in the
    ''' current culture's format. Any time portion is dropped by DateValue. Unparseable or empty
    ''' text yields an empty string.
    ''' </summary>
    Public Function E02Datum(Text As String)
        If IsDate(Text) Then
            Text = DateValue(Text)

        Else
            Text = ""
        End If
        E02Datum = Text
    End Function


End Class
