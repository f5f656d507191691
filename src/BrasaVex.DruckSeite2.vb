' Fills the second print page held in the rich text box rtfDruck from two RTF resources.
' DruckSeite2 first loads vrl3 and cuts its RTF markup into 38 fragments delimited by the markers
' xy00 to xy38. It then picks fragments according to the answers in kriterium(1..16, 1) and joins
' them into one block. Next it loads vrl2, replaces its markers xy39 and xy40 with min and max,
' and in a second pass replaces xy01 to xy08 and xy38 with form values, kriterium(17, 1..3)
' entries and the joined block. rtfDruck serves first as the converter from resource to RTF string
' and at the end receives the finished page, replacing whatever it showed before.
Partial Public Class BrasaVex
    Inherits System.Windows.Forms.Form

    Private Sub DruckSeite2()
        ' b is the scan position, d the inner search position, and e and c hold text lengths used
        ' as loop bounds.
        Dim b, c, d, e As Integer
        Dim marke, vrl, text1, einsatz As String
        ' Holds 38 fragments, indices 0 to 37, where fragment NN is the text between marker xyNN
        ' and the next-numbered marker in vrl3. An entry whose closing marker never appears stays
        ' Nothing, which the & operator treats as an empty string.
        Dim farray(37) As String

        ' Assigning the resource to Rtf and reading Rtf back yields the RTF markup string that is
        ' searched, so the fragments are RTF markup as the control produces it, not plain text.
        rtfDruck.Rtf = My.Resources.vrl3
        vrl = rtfDruck.Rtf
        e = Len(vrl)
        ' Slides a four-character window over the whole markup, one position per step, with Mid
        ' counting from 1. Each window that equals a start marker xy00 to xy37 triggers a forward
        ' search for the next-numbered marker, and every other window is ignored.
        For b = 1 To e
            marke = Mid(vrl, b, 4)
            If marke = "xy00" Then
                ' The inner search does not stop at the first match, so if the closing marker
                ' occurs more than once, the fragment ends at its last occurrence. Likewise, a
                ' later repeat of the opening marker overwrites the fragment taken from an earlier
                ' one.
                For d = b To e
                    If Mid(vrl, d, 4) = "xy01" Then
                        ' Length d - b - 4 takes exactly the characters between the two markers.
                        ' With xy00 at b = 10 and xy01 at d = 25, the copy starts at 14 and takes
                        ' 11 characters, positions 14 to 24. Only this first fragment gets four
                        ' leading spaces.
                        farray(0) = "    " & Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy01" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy02" Then
                        ' Same pattern for every following pair: the text from xyNN up to xyNN+1
                        ' goes into farray(NN).
                        farray(1) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy02" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy03" Then
                        farray(2) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy03" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy04" Then
                        farray(3) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy04" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy05" Then
                        farray(4) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy05" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy06" Then
                        farray(5) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy06" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy07" Then
                        farray(6) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy07" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy08" Then
                        farray(7) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy08" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy09" Then
                        farray(8) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy09" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy10" Then
                        farray(9) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy10" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy11" Then
                        farray(10) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy11" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy12" Then
                        farray(11) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy12" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy13" Then
                        farray(12) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy13" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy14" Then
                        farray(13) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy14" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy15" Then
                        farray(14) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy15" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy16" Then
                        farray(15) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy16" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy17" Then
                        farray(16) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy17" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy18" Then
                        farray(17) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy18" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy19" Then
                        farray(18) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy19" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy20" Then
                        farray(19) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy20" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy21" Then
                        farray(20) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy21" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy22" Then
                        farray(21) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy22" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy23" Then
                        farray(22) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy23" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy24" Then
                        farray(23) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy24" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy25" Then
                        farray(24) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy25" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy26" Then
                        farray(25) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy26" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy27" Then
                        farray(26) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy27" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy28" Then
                        farray(27) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy28" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy29" Then
                        farray(28) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy29" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy30" Then
                        farray(29) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy30" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy31" Then
                        farray(30) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy31" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy32" Then
                        farray(31) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy32" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy33" Then
                        farray(32) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy33" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy34" Then
                        farray(33) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy34" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy35" Then
                        farray(34) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy35" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy36" Then
                        farray(35) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy36" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy37" Then
                        farray(36) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            ElseIf marke = "xy37" Then
                For d = b To e
                    If Mid(vrl, d, 4) = "xy38" Then
                        ' xy38 has no branch of its own in this scan, so in vrl3 it serves only to
                        ' close fragment 37.
                        farray(37) = Mid(vrl, b + 4, d - b - 4)
                    End If
                Next
            End If
        Next b

        text1 = ""
        text1 = text1 & farray(0)


        ' Collects the chosen vrl3 fragments in criterion order 1 to 16. The result is later
        ' inserted at the xy38 marker of vrl2.
        Dim text2 As String = ""

        ' Looping over b with one Select Case per value visits criteria 1 to 16 in order. For
        ' criteria 1 to 6, the answer y or Y picks farray(2i-1) and n or N picks farray(2i); for
        ' example, criterion 3 picks 5 or 6.
        For b = 1 To 16
            Select Case b
                Case 1
                    ' An empty answer, or any value other than the listed ones, adds nothing for
                    ' that criterion, so its paragraph is left out of the block.
                    If kriterium(1, 1) <> "" Then
                        Select Case kriterium(1, 1)
                            Case "y", "Y"
                                text2 = text2 & farray(1)
                            Case "n", "N"
                                text2 = text2 & farray(2)
                        End Select
                    End If
                Case 2
                    If kriterium(2, 1) <> "" Then
                        Select Case kriterium(2, 1)
                            Case "y", "Y"
                                text2 = text2 & farray(3)
                            Case "n", "N"
                                text2 = text2 & farray(4)
                        End Select

                    End If
                Case 3
                    If kriterium(3, 1) <> "" Then
                        Select Case kriterium(3, 1)
                            Case "y", "Y"
                                text2 = text2 & farray(5)
                            Case "n", "N"
                                text2 = text2 & farray(6)
                        End Select

                    End If
                Case 4
                    If kriterium(4, 1) <> "" Then
                        Select Case kriterium(4, 1)
                            Case "y", "Y"
                                text2 = text2 & farray(7)
                            Case "n", "N"
                                text2 = text2 & farray(8)
                        End Select
                    End If
                Case 5
                    If kriterium(5, 1) <> "" Then
                        Select Case kriterium(5, 1)
                            Case "y", "Y"
                                text2 = text2 & farray(9)
                            Case "n", "N"
                                text2 = text2 & farray(10)
                        End Select

                    End If
                Case 6
                    If kriterium(6, 1) <> "" Then
                        Select Case kriterium(6, 1)
                            Case "y", "Y"
                                text2 = text2 & farray(11)
                            Case "n", "N"
                                text2 = text2 & farray(12)
                        End Select

                    End If
                ' Criterion 7 is the only one with more than two values: digits 0 to 6 map to
                ' farray(13 + digit), so a value of 3 adds farray(16). These seven slots are why
                ' the pairs for criteria 8 onward are shifted.
                Case 7
                    If kriterium(7, 1) <> "" Then
                        Select Case kriterium(7, 1)
                            Case "0"
                                text2 = text2 & farray(13)
                            Case "1"
                                text2 = text2 & farray(14)
                            Case "2"
                                text2 = text2 & farray(15)
                            Case "3"
                                text2 = text2 & farray(16)
                            Case "4"
                                text2 = text2 & farray(17)
                            Case "5"
                                text2 = text2 & farray(18)
                            Case "6"
                                text2 = text2 & farray(19)
                        End Select
                    End If
                ' From here on, the y/n pair for criterion i is farray(2i + 4) and farray(2i + 5).
                ' For example, criterion 10 gives 24 or 25, and criterion 16 gives 36 or 37.
                Case 8
                    If kriterium(8, 1) <> "" Then
                        Select Case kriterium(8, 1)
                            Case "y", "Y"
                                text2 = text2 & farray(20)
                            Case "n", "N"
                                text2 = text2 & farray(21)
                        End Select
                    End If
                Case 9
                    If kriterium(9, 1) <> "" Then
                        Select Case kriterium(9, 1)
                            Case "y", "Y"
                                text2 = text2 & farray(22)
                            Case "n", "N"
                                text2 = text2 & farray(23)
                        End Select
                    End If
                Case 10
                    If kriterium(10, 1) <> "" Then
                        Select Case kriterium(10, 1)
                            Case "y", "Y"
                                text2 = text2 & farray(24)
                            Case "n", "N"
                                text2 = text2 & farray(25)
                        End Select
                    End If
                Case 11
                    If kriterium(11, 1) <> "" Then
                        Select Case kriterium(11, 1)
                            Case "y", "Y"
                                text2 = text2 & farray(26)
                            Case "n", "N"
                                text2 = text2 & farray(27)
                        End Select
                    End If
                Case 12
                    If kriterium(12, 1) <> "" Then
                        Select Case kriterium(12, 1)
                            Case "y", "Y"
                                text2 = text2 & farray(28)
                            Case "n", "N"
                                text2 = text2 & farray(29)
                        End Select
                    End If
                Case 13
                    If kriterium(13, 1) <> "" Then
                        Select Case kriterium(13, 1)
                            Case "y", "Y"
                                text2 = text2 & farray(30)
                            Case "n", "N"
                                text2 = text2 & farray(31)
                        End Select
                    End If
                Case 14
                    If kriterium(14, 1) <> "" Then
                        Select Case kriterium(14, 1)
                            Case "y", "Y"
                                text2 = text2 & farray(32)
                            Case "n", "N"
                                text2 = text2 & farray(33)
                        End Select
                    End If
                Case 15
                    If kriterium(15, 1) <> "" Then
                        Select Case kriterium(15, 1)
                            Case "y", "Y"
                                text2 = text2 & farray(34)
                            Case "n", "N"
                                text2 = text2 & farray(35)
                        End Select
                    End If
                Case 16
                    If kriterium(16, 1) <> "" Then
                        Select Case kriterium(16, 1)
                            Case "y", "Y"
                                text2 = text2 & farray(36)
                            Case "n", "N"
                                text2 = text2 & farray(37)
                        End Select
                    End If

            End Select
        Next b


        ' The same control now converts the page template vrl2 into its RTF string, which becomes
        ' the working text for both replacement passes.
        rtfDruck.Rtf = My.Resources.vrl2

        text1 = rtfDruck.Rtf
        c = Len(text1)

        ' The first pass replaces each xy39 with min and each xy40 with max. The For end value c
        ' is evaluated once on entry, so reassigning c inside the loop does not change how far
        ' this scan goes.
        For b = 1 To c
            marke = Mid(text1, b, 4)
            If marke = "xy39" Then
                einsatz = min
                ' This splice drops the four marker characters: Left keeps the b - 1 characters
                ' before the marker, and Right keeps Len - b - 3 characters after it. For a
                ' 100-character text with the marker at b = 10, 9 + 87 = 96 characters remain
                ' around the inserted value.
                text1 = Microsoft.VisualBasic.Left(text1, b - 1) & einsatz & Microsoft.VisualBasic.Right(text1, Len(text1) - b - 3)
                c = Len(text1)
                ' Moves b to the last inserted character, so the loop's +1 resumes right after the
                ' value and the inserted text is never rescanned, even if it contains a marker. If
                ' the value is empty, Len gives 0 and b steps back one, so the next check starts
                ' at the character that followed the marker.
                b = b + Len(einsatz) - 1
            ElseIf marke = "xy40" Then
                einsatz = max
                text1 = Microsoft.VisualBasic.Left(text1, b - 1) & einsatz & Microsoft.VisualBasic.Right(text1, Len(text1) - b - 3)
                c = Len(text1)
                b = b + Len(einsatz) - 1
            End If
        Next b

        '----------------------------------------------------------------------------------------
        ' Eintragen in die Vorlage
        '----------------------------------------------------------------------------------------
        c = Len(text1)

        ' The second pass uses a Do While condition, which rereads c on every pass, so the bound
        ' follows the text as replacements lengthen or shorten it. b is advanced by hand at the
        ' bottom of the loop.
        b = 1
        Do While b <= c
            marke = Mid(text1, b, 4)
            ' These xy01 to xy08 markers are searched in the vrl2 text, not in the vrl3 markup the
            ' fragments were cut from.
            If marke = "xy01" Then
                ' An empty value is shown as " - ". A Nothing string also compares equal to "" in
                ' VB, so it takes the same path.
                If liznem <> "" Then
                    einsatz = liznem
                Else
                    einsatz = " - "
                End If
                text1 = Microsoft.VisualBasic.Left(text1, b - 1) & einsatz & Microsoft.VisualBasic.Right(text1, Len(text1) - b - 3)
                c = Len(text1)
                b = b + Len(einsatz) - 1
            ElseIf marke = "xy02" Then
                If fall <> "" Then
                    einsatz = fall
                Else
                    einsatz = " - "
                End If
                text1 = Microsoft.VisualBasic.Left(text1, b - 1) & einsatz & Microsoft.VisualBasic.Right(text1, Len(text1) - b - 3)
                c = Len(text1)
                b = b + Len(einsatz) - 1
            ElseIf marke = "xy03" Then
                Dim datu As String
                Dim zeiti As String
                If lblDatum.Text <> "" Then
                    datu = lblDatum.Text
                Else
                    datu = " - "
                End If
                If lblZeit.Text <> "" Then
                    zeiti = lblZeit.Text
                Else
                    zeiti = " - "
                End If
                ' Date and time share one marker, separated by a semicolon and three spaces. Each
                ' half falls back to " - " on its own, so a missing time still leaves the date in
                ' place.
                einsatz = datu & ";   " & zeiti
                text1 = Microsoft.VisualBasic.Left(text1, b - 1) & einsatz & Microsoft.VisualBasic.Right(text1, Len(text1) - b - 3)
                c = Len(text1)
                b = b + Len(einsatz) - 1
            ElseIf marke = "xy04" Then
                If DezText.Text <> "" Then
                    einsatz = DezText.Text
                Else
                    einsatz = " - "
                End If
                text1 = Microsoft.VisualBasic.Left(text1, b - 1) & einsatz & Microsoft.VisualBasic.Right(text1, Len(text1) - b - 3)
                c = Len(text1)
                b = b + Len(einsatz) - 1
            ElseIf marke = "xy05" Then
                If AnalogTxt.Text <> "" Then
                    einsatz = AnalogTxt.Text
                Else
                    einsatz = " - "
                End If
                text1 = Microsoft.VisualBasic.Left(text1, b - 1) & einsatz & Microsoft.VisualBasic.Right(text1, Len(text1) - b - 3)
                c = Len(text1)
                b = b + Len(einsatz) - 1
            ElseIf marke = "xy06" Then
                ' Row 17 of kriterium is not one of the y/n answers used for text2. Its columns 1
                ' to 3 feed xy08, xy06 and xy07 in this pass.
                If kriterium(17, 2) <> "" Then
                    einsatz = kriterium(17, 2)
                Else
                    einsatz = " - "
                End If
                text1 = Microsoft.VisualBasic.Left(text1, b - 1) & einsatz & Microsoft.VisualBasic.Right(text1, Len(text1) - b - 3)
                c = Len(text1)
                b = b + Len(einsatz) - 1
            ElseIf marke = "xy07" Then
                If kriterium(17, 3) <> "" Then
                    einsatz = kriterium(17, 3)
                Else
                    einsatz = " - "
                End If
                text1 = Microsoft.VisualBasic.Left(text1, b - 1) & einsatz & Microsoft.VisualBasic.Right(text1, Len(text1) - b - 3)
                c = Len(text1)
                b = b + Len(einsatz) - 1
            ElseIf marke = "xy08" Then
                ' A tilde in kriterium(17, 1) selects the fixed notice. Any other value, including
                ' an empty one, inserts six spaces, so the marker still disappears from the page.
                If kriterium(17, 1) = "~" Then
                    einsatz = "The estimation of time since death by temperature method not possible"
                Else
                    einsatz = "      "
                End If
                text1 = Microsoft.VisualBasic.Left(text1, b - 1) & einsatz & Microsoft.VisualBasic.Right(text1, Len(text1) - b - 3)
                c = Len(text1)
                b = b + Len(einsatz) - 1
            ElseIf marke = "xy38" Then
                ' The joined vrl3 fragments are RTF markup and are spliced in unchanged, so their
                ' formatting carries into the page. An empty text2 simply removes the marker.
                einsatz = text2
                text1 = Microsoft.VisualBasic.Left(text1, b - 1) & einsatz & Microsoft.VisualBasic.Right(text1, Len(text1) - b - 3)
                c = Len(text1)
                b = b + Len(einsatz) - 1
            End If
            ' Runs for every position, replaced or not. After a replacement it lands just past the
            ' inserted value.
            b = b + 1
        Loop

        ' Writing the filled string back to Rtf makes the control parse it, so the text must still
        ' be valid RTF after all splices for the page to show.
        rtfDruck.Rtf = text1

    End Sub

End Class
