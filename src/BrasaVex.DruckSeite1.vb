Partial Public Class BrasaVex
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the page-one print template. The RTF from resource vrl1 is scanned for the
    ''' four-character markers xy01 to xy31, and each is replaced with its field, or with " - " when
    ''' that field is empty. A marker may occur any number of times and in any order.
    ''' </summary>
    Private Sub DruckSeite1()
        ' Text holds the whole RTF markup of the page, control words included, and not only the
        ' visible words; every replacement rebuilds this one string.
        Dim Text As String 'Text-Variable
        ' ij is the 1-based scan position used with Mid, and l is the current length of Text that
        ' bounds the loop.
        Dim ij, l As Integer 'Positionsmarkierer
        ' Einsatz takes either the field's text or the fallback " - ", and its length decides how
        ' far ij moves past the insertion.
        Dim Einsatz As String 'Variable für Ersetzen der Eingabefelder
        ' Marke is the four-character window at ij, compared with each marker in turn until one
        ' matches or none does.
        Dim Marke As String 'Variable für Hilfstext
        ' DX and TX are used only for xy03, where date and time each get their own fallback before
        ' they are joined.
        Dim DX, TX As String 'Variable für Datum und Zeit
        ' Each call starts again from the resource template, so a repeated print always finds all
        ' markers unreplaced.
        rtfDruck.Rtf = My.Resources.vrl1
        ' The scan works on the markup read back from rtfDruck after the template is loaded, not
        ' on the resource string itself.
        Text = rtfDruck.Rtf 'Rtf-File, die aus der Ressource geladen wurde
        ' l is taken once here and again after each replacement, because the text changes length
        ' whenever a marker is replaced.
        l = Len(Text)
        ' The scan starts at 1 because Mid, Left and Right all count characters from 1.
        ij = 1
        ' The condition reads l on every pass, so the bound follows the text as it grows or
        ' shrinks.
        Do While ij <= l
            ' Markers are matched in the raw RTF markup, so in the template each must stand as
            ' four unbroken characters; one split by formatting codes is not found. Near the end
            ' Mid returns fewer than four characters, which match no marker.
            Marke = Mid(Text, ij, 4)
            ' liznem is the same value E01Trek compares with "trial version", so in that mode this
            ' text is what prints here.
            If (Marke = "xy01") Then
                If (liznem <> "") Then
                    Einsatz = liznem
                Else
                    Einsatz = " - "
                End If
                ' Keeps the text before the marker and everything after its four characters. For a
                ' 20-character text with a marker at 5, Left takes 4 characters and Right takes 20
                ' - 5 - 3 = 12, which are characters 9 to 20.
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                ' Without this update l would keep the old length, and when an insertion is longer
                ' than its marker the scan would stop before the end and miss markers near the end
                ' of the page.
                l = Len(Text)
                ' Moves to the last inserted character so that the loop resumes just after the
                ' insertion. Entered text is never rescanned, so a field that itself contains a
                ' marker prints as typed. A marker at 10 replaced by " - " sets ij to 12, and the
                ' next pass starts at 13.
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy02") Then
                ' fall is printed as it stands, with only the empty case replaced by the dash.
                If (fall <> "") Then
                    Einsatz = fall
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy03") Then
                ' xy03 reads the labels lblDatum and lblZeit, not the datum and uhrzeit variables
                ' that Realzeit uses, so it prints whatever the labels currently show.
                If (lblDatum.Text <> "") Then
                    DX = lblDatum.Text
                Else
                    DX = " - "
                End If
                If (lblZeit.Text <> "") Then
                    TX = lblZeit.Text
                Else
                    TX = " - "
                End If
                ' Date and time fall back to a dash separately, so an empty date with time 14:30
                ' prints " - ;   14:30".
                Einsatz = DX & ";   " & TX
                ' The insertion here is usually longer than four characters; a 10-character date
                ' and a 5-character time make Einsatz 19 characters long, so the text grows by 15
                ' and ij moves 18 places.
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy04") Then
                ' DezText is printed exactly as displayed, with no formatting applied here.
                If (DezText.Text <> "") Then
                    Einsatz = DezText.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy05") Then
                ' AnalogTxt holds the window Realzeit wrote; when date or time was missing
                ' Realzeit empties it, so the page shows " - " instead.
                If (AnalogTxt.Text <> "") Then
                    Einsatz = AnalogTxt.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy06") Then
                ' txtAtemp is printed as typed; E01Trek compares each rectal reading against the
                ' value held in atemp.
                If (txtAtemp.Text <> "") Then
                    Einsatz = txtAtemp.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy07") Then
                ' After "*" is entered, E01Trek clears txtTrek and every temperature, weight and
                ' factor box, so each of those markers then prints " - ".
                If (txtTrek.Text <> "") Then
                    Einsatz = txtTrek.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy08") Then
                ' xy08 and xy09 print the two ambient temperature boxes, which E01Trek also uses
                ' as lower limits for the rectal reading.
                If (txtTumg1.Text <> "") Then
                    Einsatz = txtTumg1.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy09") Then
                If (txtTumg2.Text <> "") Then
                    Einsatz = txtTumg2.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy10") Then
                ' xy10 and xy11 print the two weight boxes, which "*" in E01Trek resets together
                ' with the temperatures.
                If (txtGewicht1.Text <> "") Then
                    Einsatz = txtGewicht1.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy11") Then
                If (txtGewicht2.Text <> "") Then
                    Einsatz = txtGewicht2.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy12") Then
                ' The factor markers do not follow the box names: xy12 is txtFaktor1, xy13
                ' txtFaktor46, xy14 txtFaktor2 and xy15 txtFaktor57, so the template's order
                ' decides where each lands.
                If (txtFaktor1.Text <> "") Then
                    Einsatz = txtFaktor1.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy13") Then
                If (txtFaktor46.Text <> "") Then
                    Einsatz = txtFaktor46.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy14") Then
                If (txtFaktor2.Text <> "") Then
                    Einsatz = txtFaktor2.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy15") Then
                If (txtFaktor57.Text <> "") Then
                    Einsatz = txtFaktor57.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy16") Then
                ' xy16 to xy18 print the rigor boxes in the order B, M, W, while Grenzbildner
                ' checks them as rows 5, 6 and 16 of kriterium.
                If (txtRigorB.Text <> "") Then
                    Einsatz = txtRigorB.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy17") Then
                If (txtRigorM.Text <> "") Then
                    Einsatz = txtRigorM.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy18") Then
                If (txtRigorW.Text <> "") Then
                    Einsatz = txtRigorW.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy19") Then
                ' xy19 to xy24 print the lividity boxes in the order B, D, M, K, V, U, which
                ' differs from the row order B, K, M, D used in kriterium, so changing one list
                ' does not change the other.
                If (txtLivorB.Text <> "") Then
                    Einsatz = txtLivorB.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy20") Then
                If (txtLivorD.Text <> "") Then
                    Einsatz = txtLivorD.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy21") Then
                If (txtLivorM.Text <> "") Then
                    Einsatz = txtLivorM.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy22") Then
                If (txtLivorK.Text <> "") Then
                    Einsatz = txtLivorK.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy23") Then
                If (txtLivorV.Text <> "") Then
                    Einsatz = txtLivorV.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy24") Then
                If (txtLivorU.Text <> "") Then
                    Einsatz = txtLivorU.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy25") Then
                ' xy25 and xy26 print the electrical excitability boxes; in step 16 AnzEmpfehlung
                ' can move focus to txtElekA and end the questioning early.
                If (txtElekA.Text <> "") Then
                    Einsatz = txtElekA.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy26") Then
                If (txtElekM.Text <> "") Then
                    Einsatz = txtElekM.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy27") Then
                ' xy27 to xy29 print the drug-test boxes in the same order as steps 18 to 20 of
                ' AnzEmpfehlung.
                If (txtAtropin.Text <> "") Then
                    Einsatz = txtAtropin.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy28") Then
                If (txtTropi.Text <> "") Then
                    Einsatz = txtTropi.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy29") Then
                If (txtAch.Text <> "") Then
                    Einsatz = txtAch.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy30") Then
                ' xy30 and xy31 print the last two findings; any other four characters starting
                ' with "xy" fall through every branch and stay in the text unchanged.
                If (txtZsako.Text <> "") Then
                    Einsatz = txtZsako.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            ElseIf (Marke = "xy31") Then
                If (txtImw.Text <> "") Then
                    Einsatz = txtImw.Text
                Else
                    Einsatz = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & Einsatz & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(Einsatz) - 1
            End If
            ' This single step serves both outcomes: after a replacement ij points at the last
            ' inserted character, so it moves just past it, and with no match it advances one
            ' character. Because Einsatz is never empty, ij never falls back onto text before the
            ' marker.
            ij = ij + 1
        Loop
        ' The control gets the text only after every marker is replaced, so what it holds for
        ' printing is the filled page.
        rtfDruck.Rtf = Text
    End Sub

End Class
