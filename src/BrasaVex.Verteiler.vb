' Picks the next input step (Programmstelle) of the assessment from the current interval bounds
' min and max and from which text boxes are still empty, keeping a pending detail question in
' Detailfrage between calls so that a basic observation is asked before its detail. The other
' routines keep the paired lower and upper values in tumg, gewicht and faktor in ascending order
' and copy them into their text boxes. They also derive corrected factors faktor(6) and faktor(7)
' from faktor(4..5) and gewicht(1..2). In zeit they either run abkuehlung or clear the temperature
' criterion row, and MinMaxAnz refreshes the display in every case.
Partial Public Class BrasaVex
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Kept across calls to Verteiler: 1 to 8 selects the resume case at the top of Verteiler, and
    ''' 0 means no detail is pending.
    ''' </summary>
    Dim Detailfrage As Byte

#Region "Programmstellen"

    ''' <summary>
    ''' Errechnet die nächste Programmstelle
    ''' </summary>
    Public Sub Verteiler()
        ' A max of 0 is treated as unset and becomes 555, so every "max >=" test below passes (the
        ' largest bound compared is 46).
        If max = 0 Then
            max = 555
        End If

#Region "Chronologischer Ablauf der Einschätzung"

        ' Detailfrage holds a pending detail question. When a basic observation (RigorB or
        ' LivorB) is still empty, the branches below ask for it first and set Detailfrage. The
        ' next call resumes here with the detail, unless the basic answer was "N". Every case
        ' clears Detailfrage except 7, which chains to 8.
        Select Case Detailfrage
            ' Each case offers its detail step only while the detail is still empty and the basic
            ' answer is not "N", and then exits. Otherwise it clears the flag and falls through to
            ' the priority chain below.
            Case 1
                If txtRigorB.Text <> "N" And txtRigorM.Text = "" Then
                    Programmstelle = 11
                    Detailfrage = 0
                    Exit Sub
                Else
                    Detailfrage = 0
                End If
            Case 2
                If txtLivorB.Text <> "N" And txtLivorD.Text = "" Then
                    Programmstelle = 13
                    Detailfrage = 0
                    Exit Sub
                Else
                    Detailfrage = 0
                End If
            Case 3
                If txtLivorB.Text <> "N" And txtLivorM.Text = "" Then
                    Programmstelle = 14
                    Detailfrage = 0
                    Exit Sub
                Else
                    Detailfrage = 0
                End If
            Case 4
                If txtLivorB.Text <> "N" And txtLivorK.Text = "" Then
                    Programmstelle = 15
                    Detailfrage = 0
                    Exit Sub
                Else
                    Detailfrage = 0
                End If
            Case 5
                If txtLivorB.Text <> "N" And txtLivorV.Text = "" Then
                    Programmstelle = 23
                    Detailfrage = 0
                    Exit Sub
                Else
                    Detailfrage = 0
                End If
            Case 6
                If txtRigorB.Text <> "N" And txtRigorW.Text = "" Then
                    Programmstelle = 24
                    Detailfrage = 0
                    Exit Sub
                Else
                    Detailfrage = 0
                End If
            Case 7
                ' Case 7 needs both LivorV and LivorU. LivorV is asked first, and Detailfrage = 8
                ' keeps LivorU pending.
                If txtLivorB.Text <> "N" And txtLivorU.Text = "" And txtLivorV.Text = "" Then
                    Programmstelle = 23
                    Detailfrage = 8
                    Exit Sub
                Else
                    Detailfrage = 0
                End If
            Case 8
                ' LivorU is not asked when LivorV was answered "Y", which matches the same
                ' exclusion in the priority chain.
                If txtLivorB.Text <> "N" And txtLivorU.Text = "" And txtLivorV.Text <> "Y" Then
                    Programmstelle = 25
                    Detailfrage = 0
                    Exit Sub
                Else
                    Detailfrage = 0
                End If
            Case Else
                Detailfrage = 0
        End Select

#End Region

#Region "Basisanamnese der Einschätzung"

        ' The branches run in a fixed priority order, and the first question that is still empty
        ' and whose window overlaps [min, max] wins. Each pair of tests checks an overlap: min <=
        ' 5 And max >= 1 overlaps [1,5], and max >= 6 And min <= 20 overlaps [6,20]. Example: with
        ' min=8 and max=12 the first part fails and the second holds, so an empty txtElekA gives
        ' step 16.
        If (min <= 5 And max >= 1 And txtElekA.Text = "") Or (max >= 6 And min <= 20 And txtElekA.Text = "") Then 'Elek. Leitfähigkeit Auge mit Plausibilitätsbereich=0
            Programmstelle = 16
        ElseIf (min <= 3 And max >= 3 And txtElekM.Text = "") Or (max >= 11 And min <= 11 And txtElekM.Text = "") Then 'Elek. Leitfähigkeit Muskulatur mit Plausibilitätsbereich=0
            Programmstelle = 17
        ElseIf (min <= 0.5 And max >= 0.5 And txtRigorB.Text = "") Or (max >= 7 And min <= 7 And txtRigorB.Text = "") Then 'Verknüpfung Grundmuster & Plausibilitätsbereich Rigor mortis=0
            Programmstelle = 10
        ElseIf (min <= 2 And max >= 2 And txtRigorM.Text = "" And txtRigorB.Text <> "N") Or (max >= 20 And min <= 20 And txtRigorM.Text = "" And txtRigorB.Text <> "N") Then 'Verknüpfung Grundmuster & Plausibilitätsbereich Rigor mortis=0
            ' The detail step depends on the basic rigor observation. If RigorB is still empty,
            ' step 10 asks it first, and Detailfrage=1 lets the next call go on to step 11 unless
            ' the answer was "N".
            If txtRigorB.Text = "" Then
                Detailfrage = 1
                Programmstelle = 10
            Else
                Programmstelle = 11
            End If

        ElseIf max >= 3 And min <= 3 And txtLivorB.Text = "" Then 'Livor-Grundbeobachtungen mit Plausibilitätsbereich=0
            Programmstelle = 12
        ElseIf (min <= 1 And max >= 1 And txtLivorD.Text = "" And txtLivorB.Text <> "N") Or (max >= 20 And min <= 20 And txtLivorD.Text = "" And txtLivorB.Text <> "N") Then 'Verknüpfung Grundmuster & Plausibilitätsbereich DELD=0
            ' Same pattern as the rigor branch: an empty LivorB is asked first at step 12, and the
            ' Detailfrage value picks the matching detail case on the next call.
            If txtLivorB.Text = "" Then
                Detailfrage = 2
                Programmstelle = 12
            Else
                Programmstelle = 13
            End If
        ElseIf (min <= 3 And max >= 3 And txtLivorM.Text = "" And txtLivorB.Text <> "N") Or (max >= 16 And min <= 16 And txtLivorM.Text = "" And txtLivorB.Text <> "N") Then 'Verknüpfung Grundmuster & Plausibilitätsbereich Verschiebbarkeit=0
            If txtLivorB.Text = "" Then
                Detailfrage = 3
                Programmstelle = 12
            Else
                Programmstelle = 14
            End If
        ElseIf (min <= 1 And max >= 1 And txtLivorK.Text = "" And txtLivorB.Text <> "N") Or (max >= 4 And min <= 4 And txtLivorK.Text = "" And txtLivorB.Text <> "N") Then   'Verknüpfung Grundmuster & Plausibilitätsbereich Kongruenz=0
            If txtLivorB.Text = "" Then
                Detailfrage = 4
                Programmstelle = 12
            Else
                Programmstelle = 15
            End If

        ElseIf (max >= 2.5 And min <= 2.5 And txtZsako.Text = "") Then 'Zersetzung Sakoidfüllung mit Plausibilitätsbereich=0
            Programmstelle = 21
        ElseIf (min <= 1.5 And max >= 1.5 And txtImw.Text = "") Or (max >= 13 And min <= 13 And txtImw.Text = "") Then
            Programmstelle = 22
        ElseIf (min <= 3 And max >= 3 And txtAtropin.Text = "") Or (max >= 10 And min <= 10 And txtAtropin.Text = "") Then
            Programmstelle = 18
        ElseIf (min <= 5 And max >= 5 And txtTropi.Text = "") Or (max >= 30 And min <= 30 And txtTropi.Text = "") Then
            Programmstelle = 19
        ElseIf (min <= 14 And max >= 14 And txtAch.Text = "") Or (max >= 46 And min <= 46 And txtAch.Text = "") Then
            Programmstelle = 20

        ElseIf (min <= 2 And max >= 2 And txtRigorW.Text = "" And txtRigorB.Text <> "N") Or (max >= 9.5 And min <= 9.5 And txtRigorW.Text = "" And txtRigorB.Text <> "N") Then 'Verknüpfung Grundmuster & Plausibilitätsbereich Rigor mortis=0
            If txtRigorB.Text = "" Then
                Detailfrage = 6
                Programmstelle = 10
            Else
                Programmstelle = 24
            End If
        ElseIf (min <= 2 And max >= 2 And txtLivorV.Text = "" And txtLivorB.Text <> "N") Or (max >= 6 And min <= 6 And txtLivorV.Text = "" And txtLivorB.Text <> "N") Then   'Verknüpfung Grundmuster & Plausibilitätsbereich
            If txtLivorB.Text = "" Then
                Detailfrage = 5
                Programmstelle = 12
            Else
                Programmstelle = 23
            End If
        ElseIf (min <= 4 And max >= 4 And txtLivorU.Text = "" And txtLivorV.Text <> "Y" And txtLivorB.Text <> "N") Or (max >= 24 And min <= 24 And txtLivorU.Text = "" And txtLivorV.Text <> "Y" And txtLivorB.Text <> "N") Then   'Verknüpfung Grundmuster & Plausibilitätsbereich Blässen=0
            ' LivorU needs both LivorB and LivorV. An empty LivorB is asked first with case 7,
            ' which chains through 8. An empty LivorV alone goes to step 23 with case 8 pending.
            ' Only when both are filled does the step go straight to 25.
            If txtLivorB.Text = "" Then
                Detailfrage = 7
                Programmstelle = 12
            ElseIf txtLivorV.Text = "" Then
                Detailfrage = 8
                Programmstelle = 23
            Else
                Programmstelle = 25
            End If
        Else
            ' Reached when no question with an overlapping window is still open.
            Programmstelle = 26
        End If

#End Region

    End Sub

#End Region

#Region "Ordnung Tumg+Gewicht"

    Public Sub TumgOrd()
        Dim t2, t1 As Single
        t1 = tumg(1)
        t2 = tumg(2)
        ' Values already in ascending order return early, so the text boxes are not rewritten.
        ' Example: tumg(1)=20 and tumg(2)=15 become 15 and 20, and both boxes are updated. Equal
        ' values go through the swap unchanged.
        Select Case t1
            Case Is < t2 'Ordnen falls Eingabe verkehrt
                Exit Sub
            Case Else
                tumg(1) = t2
                tumg(2) = t1
        End Select
        txtTumg1.Text = Komma(Str(tumg(1)))
        txtTumg2.Text = Komma(Str(tumg(2)))
    End Sub

    Public Sub GewichtOrd()
        Dim g2, g1 As Single
        g1 = gewicht(1)
        g2 = gewicht(2)
        ' Same ordering rule as TumgOrd, applied to the two weights.
        Select Case g1
            Case Is < g2
                Exit Sub
            Case Else
                gewicht(1) = g2
                gewicht(2) = g1
        End Select
        txtGewicht1.Text = Komma(Str(gewicht(1)))
        txtGewicht2.Text = Komma(Str(gewicht(2)))
    End Sub

    Public Sub FaktorOrd()
        ' Unlike TumgOrd and GewichtOrd, this always rewrites both text boxes, whether or not a
        ' swap happened.
        If faktor(4) > faktor(5) Then
            Dim f1, f2 As Single
            f1 = faktor(4)
            f2 = faktor(5)
            faktor(4) = f2
            faktor(5) = f1
        End If
        txtFaktor1.Text = Komma(Str(faktor(4)))
        txtFaktor2.Text = Komma(Str(faktor(5)))
    End Sub

#End Region

    Public Sub Faktorkorrektur()
        ' Both results start from 0, so a factor that is skipped below ends up as an empty box.
        faktor(6) = 0
        faktor(7) = 0
        Dim c As Integer
        For c = 1 To 2
            ' c=1 pairs faktor(4) with gewicht(1) and writes faktor(6), and c=2 pairs faktor(5)
            ' with gewicht(2) and writes faktor(7). The correction is computed only for a factor
            ' of at least 1.399 and a positive weight, and the weight check also prevents the
            ' power and division from running on zero.
            If faktor(c + 3) >= 1.399 And gewicht(c) > 0 Then
                ' The weight enters twice: once as gewicht^(-0.625) inside the exponential term,
                ' and again as the final divisor after the 1.6 power. The result is then passed
                ' through rund1.
                faktor(c + 5) = ((-1.2815 / ((gewicht(c) ^ (-0.625) - 0.028) * -3.24596 * Math.Exp(-0.89959 * faktor(c + 3)) - 0.0354)) ^ 1.6) / gewicht(c)
                faktor(c + 5) = rund1(faktor(c + 5))
            Else
                faktor(c + 5) = 0
            End If
        Next
        ' A zero result clears the box instead of showing 0.
        If faktor(6) > 0 Then
            txtFaktor46.Text = Komma(Str(faktor(6)))
        Else
            txtFaktor46.Text = ""
        End If
        If faktor(7) > 0 Then
            txtFaktor57.Text = Komma(Str(faktor(7)))
        Else
            txtFaktor57.Text = ""
        End If
    End Sub

    Public Sub zeit()
        'Verhindern, dass Programm unendliche Schleife durchläuft->falsche Eingabe
        If trek = 99 Then
            TempNull()
            MinMaxAnz()
        ElseIf tumg(1) = 99 Or tumg(2) = 99 Then
            TempNull()
            MinMaxAnz()
        ElseIf gewicht(1) = 0 Or gewicht(2) = 0 Then
            TempNull()
            MinMaxAnz()
        ElseIf faktor(4) = 0 Or faktor(5) = 0 Then
            TempNull()
            MinMaxAnz()
        Else
            ' abkuehlung runs only when trek and both tumg values differ from 99 and both weights
            ' and both base factors are nonzero. In every other case the criterion row is cleared
            ' instead.
            abkuehlung()
            MinMaxAnz()
        End If
    End Sub

    Public Sub TempNull()
        ' Only columns 2, 3, 5 and 6 of criterion row 17 are emptied, and the other columns keep
        ' their values.
        kriterium(17, 2) = ""
        kriterium(17, 3) = ""
        kriterium(17, 5) = ""
        kriterium(17, 6) = ""
    End Sub

End Class
