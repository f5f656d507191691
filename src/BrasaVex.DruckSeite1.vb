Partial Public Class BrasaVex
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the page-one print template. The RTF from resource vrl1 is scanned for the
    ''' four-character markers xy01 to xy31, and each is replaced with its field, or with " - " when
    ''' that field is empty. A marker may occur any number of times and in any order.
    ''' </summary>
    Private Sub DruckSeite1()
        Dim Text As String 'Text-Variable
        Dim Textklein As String 'Text-kleinvariable
        Dim ij, l As Integer 'Positionsmarkierer
        Dim ELw As String 'Variable für Ersetzen der Eingabefelder
        Dim Xxx As String 'Variable für Hilfstext
        Dim DX, TX As String 'Variable für Datum und Zeit
        ' Each call starts again from the resource template, so a repeated print always finds all
        ' markers unreplaced.
        rtfDruck.Rtf = My.Resources.vrl1
        Text = rtfDruck.Rtf 'Rtf-File, die aus der Ressource geladen wurde
        l = Len(Text)
        ij = 1
        Do While ij <= l
            ' Markers are matched in the raw RTF markup, so in the template each must stand as
            ' four unbroken characters; one split by formatting codes is not found. Near the end
            ' Mid returns fewer than four characters, which match no marker.
            Xxx = Mid(Text, ij, 4)
            If (Xxx = "xy01") Then
                ' In Visual Basic a name of Nothing compares equal to "", so an unset name also
                ' prints as a dash.
                If (liznem <> "") Then
                    ELw = liznem
                Else
                    ELw = " - "
                End If
                ' Keeps the text before the marker and everything after its four characters. For a
                ' 20-character text with a marker at 5, Left takes 4 characters and Right takes 20
                ' - 5 - 3 = 12, which are characters 9 to 20.
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ' Moves to the last inserted character so that the loop resumes just after the
                ' insertion. Entered text is never rescanned, so a field that itself contains a
                ' marker prints as typed. A marker at 10 replaced by " - " sets ij to 12, and the
                ' next pass starts at 13.
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy02") Then
                If (fall <> "") Then
                    ELw = fall
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy03") Then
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
                ELw = DX & ";   " & TX
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy04") Then
                If (DezText.Text <> "") Then
                    ELw = DezText.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy05") Then
                If (AnalogTxt.Text <> "") Then
                    ELw = AnalogTxt.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy06") Then
                If (txtAtemp.Text <> "") Then
                    ELw = txtAtemp.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy07") Then
                If (txtTrek.Text <> "") Then
                    ELw = txtTrek.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy08") Then
                If (txtTumg1.Text <> "") Then
                    ELw = txtTumg1.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy09") Then
                If (txtTumg2.Text <> "") Then
                    ELw = txtTumg2.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy10") Then
                If (txtGewicht1.Text <> "") Then
                    ELw = txtGewicht1.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy11") Then
                If (txtGewicht2.Text <> "") Then
                    ELw = txtGewicht2.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy12") Then
                If (txtFaktor1.Text <> "") Then
                    ELw = txtFaktor1.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy13") Then
                If (txtFaktor46.Text <> "") Then
                    ELw = txtFaktor46.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy14") Then
                If (txtFaktor2.Text <> "") Then
                    ELw = txtFaktor2.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy15") Then
                If (txtFaktor57.Text <> "") Then
                    ELw = txtFaktor57.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy16") Then
                If (txtRigorB.Text <> "") Then
                    ELw = txtRigorB.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy17") Then
                If (txtRigorM.Text <> "") Then
                    ELw = txtRigorM.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy18") Then
                If (txtRigorW.Text <> "") Then
                    ELw = txtRigorW.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy19") Then
                If (txtLivorB.Text <> "") Then
                    ELw = txtLivorB.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy20") Then
                If (txtLivorD.Text <> "") Then
                    ELw = txtLivorD.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy21") Then
                If (txtLivorM.Text <> "") Then
                    ELw = txtLivorM.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy22") Then
                If (txtLivorK.Text <> "") Then
                    ELw = txtLivorK.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy23") Then
                If (txtLivorV.Text <> "") Then
                    ELw = txtLivorV.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy24") Then
                If (txtLivorU.Text <> "") Then
                    ELw = txtLivorU.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy25") Then
                If (txtElekA.Text <> "") Then
                    ELw = txtElekA.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy26") Then
                If (txtElekM.Text <> "") Then
                    ELw = txtElekM.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy27") Then
                If (txtAtropin.Text <> "") Then
                    ELw = txtAtropin.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy28") Then
                If (txtTropi.Text <> "") Then
                    ELw = txtTropi.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy29") Then
                If (txtAch.Text <> "") Then
                    ELw = txtAch.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy30") Then
                If (txtZsako.Text <> "") Then
                    ELw = txtZsako.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            ElseIf (Xxx = "xy31") Then
                If (txtImw.Text <> "") Then
                    ELw = txtImw.Text
                Else
                    ELw = " - "
                End If
                Text = Strings.Left(Text, ij - 1) & ELw & Strings.Right(Text, Len(Text) - ij - 3)
                l = Len(Text)
                ij = ij + Len(ELw) - 1
            End If
            ij = ij + 1
        Loop
        ' The control gets the text only after every marker is replaced, so what it holds for
        ' printing is the filled page.
        rtfDruck.Rtf = Text
    End Sub

End Class
