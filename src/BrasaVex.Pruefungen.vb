' Checks the values typed into the form's input boxes and stores them in shared fields. The
' numeric handlers (E04Tumg to E08Faktor) pass the text through LeerWeg and KommaPunkt, read it
' with Val and rund1 or rund2, and test it against fixed ranges or other stored values. They
' return the text to show, falling back to the previous value when an entry is refused. The
' criterion handlers (E10 to E21) write a Y, N, blank, * or code entry into a row of the shared
' kriterium table, fill columns 2 and 3 of that row with fixed strings, and then call MinMaxAnz,
' plus RigorAnz or LivorAnz for the rigor and livor rows. Rows 5 and 1 act as parents: their
' dependent rows only take Y or N while the parent holds Y. The temperature handlers are linked:
' tumg stores 99 for an empty entry, and trek is also treated as unset when it holds 99.
Partial Public Class BrasaVex
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the time text only when every character is a digit or a colon and TimeValue can read
    ''' it; otherwise it returns an empty string. Any other character ends the function at once, so
    ''' letters as in 12:00PM and spaces are refused before TimeValue is tried. The return type is
    ''' not declared, so the result is an Object holding a String.
    ''' </summary>
    Public Function E03Zeit(ByVal Text As String) '30.01.09
        ' Counts errors raised by TimeValue; it is local, so each call starts at 0.
        Dim x As Single
        Dim i As Integer

        'Akzeptiert eine Zeiteingabe zwischen Mitternacht und Mitternacht, z.B. 12:00PM oder 12:02:04
        'Bei unzulässiger Eingabe ist die Textbox leer: Text = ""
On Error GoTo Err1

        ' The digit and colon cases do nothing and move on to the next character; anything else
        ' returns "" immediately.
        For i = 1 To Len(Text)
            Select Case Mid$(Text, i, 1)
                Case "0"
                Case "1"
                Case "2"
                Case "3"
                Case "4"
                Case "5"
                Case "6"
                Case "7"
                Case "8"
                Case "9"
                Case ":"
                Case Else
                    E03Zeit = ""
                    Exit Function
            End Select
        Next i

        ' TimeValue returns a Date, and assigning it to the String parameter formats it as text.
        ' If it raises an error, Err1 counts it in x and Resume Next continues with the If below,
        ' so the error ends in an empty result rather than an exception. Example: an empty Text
        ' skips the loop, TimeValue("") fails, x becomes 1 and "" is returned.
        Text = TimeValue(Text)
        If x > 0 Then
            Text = ""                    'x = Anzahl der in BrasaVex.E03Zeit fehlerhaften Eingaben
            x = 0
        End If

        E03Zeit = Text
        Exit Function

' This is the error handler for the TimeValue call; the count it keeps makes the check after that
' call clear Text.
Err1:
        x = x + 1
        Resume Next
    End Function

    ''' <summary>
    ''' Checks a value for tumg(zahl) and returns the text to display. An entry is kept only if it
    ''' is strictly below the reference temperature. A refused or incomplete entry restores the
    ''' previous value, and with no previous value (99) the box becomes empty and tumg(zahl) stays
    ''' 99.
    ''' </summary>
    Public Function E04Tumg(ByVal zahl As Integer, ByVal Text As String) '30.01.09
        Dim tumg_alt As Single

        ' The previous value is saved before anything changes, since every refusal path falls back
        ' to it.
        tumg_alt = tumg(zahl)
        Text = LeerWeg(Text)
        Text = KommaPunkt(Text)
        Dim temp As Single
        ' The reference is trek, or atemp when trek holds 99, so the value set through E05Atemp is
        ' only used while trek has no entry.
        If trek = 99 Then
            temp = atemp
        Else
            temp = trek
        End If
        Dim zahl_1 As Single
        Dim x As String
        Select Case Text
            ' An empty box clears the entry by storing 99.
            Case ""
                x = ""
                tumg(zahl) = 99
            ' A lone minus or separator is treated as incomplete and keeps the old value. Without
            ' this case Val("-") returns 0, which would be stored whenever the reference is above
            ' 0.
            Case "-", ".", ",", "-,", "-."
                If tumg_alt <> 99 Then
                    tumg(zahl) = tumg_alt
                    x = KommaPunkt(Str(tumg_alt))
                    x = Komma(x)
                Else
                    x = ""
                    tumg(zahl) = 99
                End If
            Case Else
                ' Val reads the leading number and ignores trailing text, so "12.5x" gives 12.5.
                ' Example: with trek at 99 and atemp at 37.2, an entry of 20.5 is stored, while
                ' 37.2 or 40 is refused because the test is strictly less than.
                zahl_1 = Val(Text)
                zahl_1 = rund1(zahl_1)
                If temp > zahl_1 Then
                    tumg(zahl) = zahl_1
                    x = KommaPunkt(Str(zahl_1))
                    x = Komma(x)
                Else
                    If tumg_alt <> 99 Then
                        tumg(zahl) = tumg_alt
                        x = KommaPunkt(Str(tumg_alt))
                        x = Komma(x)
                    Else
                        x = ""
                        tumg(zahl) = 99
                    End If
                End If
        End Select
        E04Tumg = x     'x = tumg(zahl) für das TextBox.Text
        'Zahlen z.B. 3 werden erst in 3.0 umgewandelt, weil Val(3,) = 0 (3,0 wäre gültig). Komma() macht aus 3.0 -> 3
    End Function

    ''' <summary>
    ''' Checks and stores atemp and returns the text to show. Empty input sets 37.2. A value after
    ''' rund1 is kept only if it lies from 36 to 43 inclusive and is not below trek, tumg(1) or
    ''' tumg(2) where those are not 99. Any failed check restores the previous atemp, or 37.2 when
    ''' the previous value is 0.
    ''' </summary>
    Public Function E05Atemp(ByVal Text As String) '30.01.09
        Dim atemp_alt As Single

        ' 0 counts as no previous value in every fallback below, so the default 37.2 is used
        ' instead.
        atemp_alt = atemp
        Text = LeerWeg(Text)
        Text = KommaPunkt(Text)
        Select Case Text
            Case ""
                Text = "37.2"
                atemp = 37.2
            Case ".", ","
                If atemp_alt <> 0 Then
                    atemp = atemp_alt
                    Text = KommaPunkt(Str(atemp_alt))
                    Text = Komma(Text)
                Else
                    Text = "37.2"
                    atemp = 37.2
                End If
            Case Else
                atemp = Val(Text)
                atemp = rund1(atemp)
                ' Text is formatted from the new value before the checks; when every check passes,
                ' no branch overwrites it, so this is what gets returned.
                Text = Komma(KommaPunkt(Str(atemp)))
                Select Case atemp
                    ' Example: 44 or 35.9 lands here and is replaced by the old value; 36 and 43
                    ' themselves pass.
                    Case Is > 43, Is < 36
                        If atemp_alt <> 0 Then
                            atemp = atemp_alt
                            Text = KommaPunkt(Str(atemp_alt))
                            Text = Komma(Text)
                        Else
                            Text = "37.2"
                            atemp = 37.2
                        End If
                    Case Else
                        ' The ambient checks run in the order trek, tumg(1), tumg(2), and the
                        ' first one that is set and higher than the new atemp refuses it. For
                        ' example, trek at 38 with an entry of 37 restores the old value.
                        If trek <> 99 And trek > atemp Then
                            If atemp_alt <> 0 Then
                                atemp = atemp_alt
                                Text = KommaPunkt(Str(atemp_alt))
                                Text = Komma(Text)
                            Else
                                Text = "37.2"
                                atemp = 37.2
                            End If
                        Else
                            If tumg(1) <> 99 And tumg(1) > atemp Then
                                If atemp_alt <> 0 Then
                                    atemp = atemp_alt
                                    Text = KommaPunkt(Str(atemp_alt))
                                    Text = Komma(Text)
                                Else
                                    Text = "37.2"
                                    atemp = 37.2
                                End If
                            Else
                                ' When tumg(2) is unset or not higher, no branch runs and the new
                                ' atemp stays, together with the text set before the checks.
                                If tumg(2) <> 99 And tumg(2) > atemp Then
                                    If atemp_alt <> 0 Then
                                        atemp = atemp_alt
                                        Text = KommaPunkt(Str(atemp_alt))
                                        Text = Komma(Text)
                                    Else
                                        Text = "37.2"
                                        atemp = 37.2
                                    End If
                                End If
                            End If
                        End If
                End Select
        End Select
        E05Atemp = Text
    End Function

    ''' <summary>
    ''' Stores gewicht(zahl) and returns the display text. Empty clears it to 0, and a lone
    ''' separator keeps the previous value, or clears it when that was 0. Any other entry is read
    ''' with Val and passed through rund1 with no range limit, unlike E05Atemp and E08Faktor.
    ''' </summary>
    Public Function E06Gewicht(ByVal zahl As Integer, ByVal Text As String) '30.01.09
        Dim gewicht_alt As Single

        gewicht_alt = gewicht(zahl)
        Text = LeerWeg(Text)
        Text = KommaPunkt(Text)
        Select Case Text
            Case ""
                Text = ""
                gewicht(zahl) = 0
            Case ".", ","
                If gewicht_alt <> 0 Then
                    gewicht(zahl) = gewicht_alt
                    Text = KommaPunkt(Str(gewicht_alt))
                    Text = Komma(Text)
                Else
                    Text = ""
                    gewicht(zahl) = 0
                End If
            Case Else
                ' Val returns 0 for text that does not start with a number, so such input stores
                ' 0.
                gewicht(zahl) = Val(Text)
                gewicht(zahl) = rund1(gewicht(zahl))
                Text = Komma(KommaPunkt(Str(gewicht(zahl))))
        End Select
        E06Gewicht = Text
    End Function

    ''' <summary>
    ''' Stores faktor(zahl) and returns the display text. Empty or "0" clears it to 0, which is also
    ''' the no-value marker for the fallbacks; other values go through rund2 and are accepted only
    ''' from 0.1 to 4 inclusive. zahl is a Single used as the array index.
    ''' </summary>
    Public Function E08Faktor(ByVal zahl As Single, ByVal Text As String) '30.01.09
        Dim faktor_alt As Single

        faktor_alt = faktor(zahl)
        Text = LeerWeg(Text)
        Text = KommaPunkt(Text)
        Select Case Text
            ' The test runs on the cleaned text, so only the exact "0" is caught here; other
            ' spellings of zero such as "0.0" go on to Val.
            Case "", "0"
                Text = ""
                faktor(zahl) = 0
            Case ".", ","
                ' A factor counts as set only when it is above 0, matching the 0 stored when the
                ' box is cleared.
                If faktor_alt > 0 Then
                    faktor(zahl) = faktor_alt
                    Text = KommaPunkt(Str(faktor_alt))
                    Text = Komma(Text)
                Else
                    Text = ""
                    faktor(zahl) = 0
                End If
            Case Else
                faktor(zahl) = Val(Text)
                faktor(zahl) = rund2(faktor(zahl))
                Select Case faktor(zahl)
                    ' Example: an entry of 5 exceeds 4, so the previous factor is restored, or the
                    ' box is cleared if there was none; 4 itself passes.
                    Case Is > 4, Is < 0.1
                        If faktor_alt > 0 Then
                            faktor(zahl) = faktor_alt
                            Text = KommaPunkt(Str(faktor_alt))
                            Text = Komma(Text)
                        Else
                            Text = ""
                            faktor(zahl) = 0
                        End If
                    Case Else
                        Text = Komma(KommaPunkt(Str(faktor(zahl))))
                        Text = Komma(Text)
                End Select
        End Select
        E08Faktor = Text
    End Function

    ''' <summary>
    ''' Sets row 5 of kriterium from a Y, N, blank or * entry, together with the strings in columns
    ''' 2 and 3. N and blank also clear rows 6 and 16, and * marks both with *, so moving row 5 away
    ''' from Y removes any Y or N that E11RigorM left in row 6. Y leaves rows 6 and 16 as they are.
    ''' Any other text changes nothing, but the display routines still run.
    ''' </summary>
    Public Sub E10RigorB(ByVal Text As String) '09.02.10
        Select Case Text
            Case "Y"
                kriterium(5, 1) = "Y"
                kriterium(5, 2) = "0.5"
                kriterium(5, 3) = ""
            Case "N"
                kriterium(5, 1) = "N"
                kriterium(5, 2) = ""
                kriterium(5, 3) = "7"
                kriterium(6, 1) = ""
                kriterium(6, 2) = ""
                kriterium(6, 3) = ""
                kriterium(16, 1) = ""
                kriterium(16, 2) = ""
                kriterium(16, 3) = ""
            Case ""
                kriterium(5, 1) = ""
                kriterium(5, 2) = ""
                kriterium(5, 3) = ""
                kriterium(6, 1) = ""
                kriterium(6, 2) = ""
                kriterium(6, 3) = ""
                kriterium(16, 1) = ""
                kriterium(16, 2) = ""
                kriterium(16, 3) = ""
            Case "*"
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
        ' These run after every call, including unmatched input, so they see the table as just
        ' updated.
        RigorAnz()
        MinMaxAnz()
    End Sub

    ''' <summary>
    ''' Stores row 6 of kriterium, which depends on row 5. Y and N are stored only while row 5 holds
    ''' Y and are ignored otherwise. Blank clears row 6 unless row 5 is *, so the * that E10RigorB
    ''' set is kept, while * is always stored. Text has no declared type, so it is an Object
    ''' compared with the string cases.
    ''' </summary>
    Public Sub E11RigorM(ByVal Text) '09.02.10
        Select Case Text
            Case "Y"
                If kriterium(5, 1) = "Y" Then
                    kriterium(6, 1) = "Y"
                    kriterium(6, 2) = "2"
                    kriterium(6, 3) = ""
                End If
            Case "N"
                If kriterium(5, 1) = "Y" Then
                    kriterium(6, 1) = "N"
                    kriterium(6, 2) = ""
                    kriterium(6, 3) = "20"
                End If
            Case ""
                If kriterium(5, 1) <> "*" Then
                    kriterium(6, 1) = ""
                    kriterium(6, 2) = ""
                    kriterium(6, 3) = ""
                End If
            Case "*"
                kriterium(6, 1) = "*"
                kriterium(6, 2) = ""
                kriterium(6, 3) = ""
        End Select
        RigorAnz()
        MinMaxAnz()
    End Sub

    ''' <summary>
    ''' Sets row 1 of kriterium and its dependent rows 2, 3, 4, 14 and 15 by the same rules as
    ''' E10RigorB. Y sets only row 1, N and blank clear the dependents, and * marks all six rows
    ''' with *; LivorAnz and MinMaxAnz then run.
    ''' </summary>
    Public Sub E12LivorB(ByVal Text) '09.02.10
        Select Case Text
            Case "Y"
                kriterium(1, 1) = "Y"
                kriterium(1, 2) = ""
                kriterium(1, 3) = ""
            Case "N"
                kriterium(1, 1) = "N"
                kriterium(1, 2) = ""
                ' Only the N case puts a value in column 3 of row 1; Y leaves both columns 2 and 3
                ' empty.
                kriterium(1, 3) = "3"
                kriterium(2, 1) = ""
                kriterium(2, 2) = ""
                kriterium(2, 3) = ""
                kriterium(3, 1) = ""
                kriterium(3, 2) = ""
                kriterium(3, 3) = ""
                kriterium(4, 1) = ""
                kriterium(4, 2) = ""
                kriterium(4, 3) = ""
                kriterium(14, 1) = ""
                kriterium(14, 2) = ""
                kriterium(14, 3) = ""
                kriterium(15, 1) = ""
                kriterium(15, 2) = ""
                kriterium(15, 3) = ""
            Case ""
                kriterium(1, 1) = ""
                kriterium(1, 2) = ""
                kriterium(1, 3) = ""
                kriterium(2, 1) = ""
                kriterium(2, 2) = ""
                kriterium(2, 3) = ""
                kriterium(3, 1) = ""
                kriterium(3, 2) = ""
                kriterium(3, 3) = ""
                kriterium(4, 1) = ""
                kriterium(4, 2) = ""
                kriterium(4, 3) = ""
                kriterium(14, 1) = ""
                kriterium(14, 2) = ""
                kriterium(14, 3) = ""
                kriterium(15, 1) = ""
                kriterium(15, 2) = ""
                kriterium(15, 3) = ""
            Case "*"
                kriterium(1, 1) = "*"
                kriterium(1, 2) = ""
                kriterium(1, 3) = ""
                kriterium(2, 1) = "*"
                kriterium(2, 2) = ""
                kriterium(2, 3) = ""
                kriterium(3, 1) = "*"
                kriterium(3, 2) = ""
                kriterium(3, 3) = ""
                kriterium(4, 1) = "*"
                kriterium(4, 2) = ""
                kriterium(4, 3) = ""
                kriterium(14, 1) = "*"
                kriterium(14, 2) = ""
                kriterium(14, 3) = ""
                kriterium(15, 1) = "*"
                kriterium(15, 2) = ""
                kriterium(15, 3) = ""
        End Select
        LivorAnz()
        MinMaxAnz()
    End Sub

    ''' <summary>
    ''' Stores row 4 under the same parent rule as E11RigorM, with row 1 as the parent: Y and N
    ''' apply only when row 1 is Y, and blank does not remove a * that came from row 1.
    ''' </summary>
    Public Sub E13LivorD(ByVal Text) '09.02.10
        Select Case Text
            Case "Y"
                ' Example: if row 1 is N, E12LivorB has already cleared row 4, and a Y typed here
                ' leaves it empty.
                If kriterium(1, 1) = "Y" Then
                    kriterium(4, 1) = "Y"
                    kriterium(4, 2) = ""
                    kriterium(4, 3) = "20"
                End If
            Case "N"
                If kriterium(1, 1) = "Y" Then
                    kriterium(4, 1) = "N"
                    kriterium(4, 2) = "1"
                    kriterium(4, 3) = ""
                End If
            Case ""
                If kriterium(1, 1) <> "*" Then
                    kriterium(4, 1) = ""
                    kriterium(4, 2) = ""
                    kriterium(4, 3) = ""
                End If
            Case "*"
                kriterium(4, 1) = "*"
                kriterium(4, 2) = ""
                kriterium(4, 3) = ""
        End Select
        LivorAnz()
        MinMaxAnz()
    End Sub

    ''' <summary>
    ''' The same parent rule applies to row 3, again depending on row 1.
    ''' </summary>
    Public Sub E14LivorM(ByVal Text) '09.02.10
        Select Case Text
            Case "Y"
                If kriterium(1, 1) = "Y" Then
                    kriterium(3, 1) = "Y"
                    kriterium(3, 2) = "3"
                    kriterium(3, 3) = ""
                End If
            Case "N"
                If kriterium(1, 1) = "Y" Then
                    kriterium(3, 1) = "N"
                    kriterium(3, 2) = ""
                    kriterium(3, 3) = "16"
                End If
            Case ""
                If kriterium(1, 1) <> "*" Then
                    kriterium(3, 1) = ""
                    kriterium(3, 2) = ""
                    kriterium(3, 3) = ""
                End If
            Case "*"
                kriterium(3, 1) = "*"
                kriterium(3, 2) = ""
                kriterium(3, 3) = ""
        End Select
        LivorAnz()
        MinMaxAnz()
    End Sub

    ''' <summary>
    ''' The same parent rule applies to row 2, depending on row 1.
    ''' </summary>
    Public Sub E15LivorK(ByVal Text) '09.02.10
        Select Case Text
            Case "Y"
                If kriterium(1, 1) = "Y" Then
                    kriterium(2, 1) = "Y"
                    kriterium(2, 2) = "1"
                    kriterium(2, 3) = ""
                End If
            Case "N"
                If kriterium(1, 1) = "Y" Then
                    kriterium(2, 1) = "N"
                    kriterium(2, 2) = ""
                    kriterium(2, 3) = "4"
                End If
            Case ""
                If kriterium(1, 1) <> "*" Then
                    kriterium(2, 1) = ""
                    kriterium(2, 2) = ""
                    kriterium(2, 3) = ""
                End If
            Case "*"
                kriterium(2, 1) = "*"
                kriterium(2, 2) = ""
                kriterium(2, 3) = ""
        End Select
        LivorAnz()
        MinMaxAnz()
    End Sub

    ''' <summary>
    ''' Stores a code from 0 to 6, * or blank in row 7 with its column 2 and 3 strings. It then
    ''' writes row 7's code back to txtElekA, calls MinMaxAnz and hides Picture1. Because the box is
    ''' rewritten from the table, any other input is replaced by the code already stored.
    ''' </summary>
    Public Sub E16ElektrikA(ByVal Text) '09.02.10
        Select Case Text
            Case "*"
                kriterium(7, 1) = "*"
                kriterium(7, 2) = ""
                kriterium(7, 3) = ""
            Case "0"   'nichts
                kriterium(7, 1) = "0"
                kriterium(7, 2) = "5"
                kriterium(7, 3) = ""
            Case "1"   'nichts
                kriterium(7, 1) = "1"
                kriterium(7, 2) = "5"
                kriterium(7, 3) = "22"
            Case "2"   'Nystagmus
                kriterium(7, 1) = "2"
                kriterium(7, 2) = "3.5"
                kriterium(7, 3) = "16"
            Case "3"   'Nystagmus, Lid und Gliedmaßenzuckungen
                kriterium(7, 1) = "3"
                kriterium(7, 2) = "3"
                kriterium(7, 3) = "13"
            Case "4"   'Strecksynergie
                kriterium(7, 1) = "4"
                kriterium(7, 2) = "2"
                kriterium(7, 3) = "8"
            Case "5"   'Streckkrämpfe
                kriterium(7, 1) = "5"
                kriterium(7, 2) = "1"
                kriterium(7, 3) = "7"
            Case "6"   'Stromschlagzucken
                kriterium(7, 1) = "6"
                kriterium(7, 2) = ""
                kriterium(7, 3) = "6"
            Case ""
                kriterium(7, 1) = ""
                kriterium(7, 2) = ""
                kriterium(7, 3) = ""
        End Select

        If kriterium(7, 1) = "" Or kriterium(7, 1) = "*" Then Text = "" Else Text = kriterium(7, 1)
        ' The box shows * as well, since it is copied straight from column 1.
        txtElekA.Text = kriterium(7, 1)
        MinMaxAnz()
        Picture1.Visible = False
    End Sub

    ''' <summary>
    ''' Stores Y, N, blank or * in row 8 and copies the stored entry back into txtElekM, so
    ''' unrecognised text is replaced by the previous entry before MinMaxAnz runs.
    ''' </summary>
    Public Sub E17ElektrikM(ByVal Text) '09.02.10
        Select Case Text
            Case "Y"
                kriterium(8, 1) = "Y"
                kriterium(8, 2) = ""
                kriterium(8, 3) = "11"
            Case "N"   'keine Elektromechanik
                kriterium(8, 1) = "N"
                kriterium(8, 2) = "3"
                kriterium(8, 3) = ""
            Case ""   'keine Eingabe
                kriterium(8, 1) = ""
                kriterium(8, 2) = ""
                kriterium(8, 3) = ""
            Case "*"   'Elektromechanik nicht dokumentiert
                kriterium(8, 1) = "*"
                kriterium(8, 2) = ""
                kriterium(8, 3) = ""
        End Select
        txtElekM.Text = kriterium(8, 1)
        MinMaxAnz()
    End Sub

    ''' <summary>
    ''' Row 11 and txtAtropin follow the same pattern: Y fills only column 3, N fills only column 2,
    ''' and blank and * clear both.
    ''' </summary>
    Public Sub E18Atropin(ByVal Text) '09.02.10
        Select Case Text
            Case "Y"
                kriterium(11, 1) = "Y"
                kriterium(11, 2) = ""
                kriterium(11, 3) = "10"
            Case "N"
                kriterium(11, 1) = "N"
                kriterium(11, 2) = "3"
                kriterium(11, 3) = ""
            Case ""  'keine Eingabe
                kriterium(11, 1) = ""
                kriterium(11, 2) = ""
                kriterium(11, 3) = ""
            Case "*"  'nicht dokumentiert
                kriterium(11, 1) = "*"
                kriterium(11, 2) = ""
                kriterium(11, 3) = ""
        End Select
        txtAtropin.Text = kriterium(11, 1)
        MinMaxAnz()
    End Sub

    ''' <summary>
    ''' Row 12 and txtTropi follow the same pattern.
    ''' </summary>
    Public Sub E19Tropi(ByVal Text) '09.02.10
        Select Case Text
            Case "Y"
                kriterium(12, 1) = "Y"
                kriterium(12, 2) = ""
                kriterium(12, 3) = "30"
            Case "N"
                kriterium(12, 1) = "N"
                kriterium(12, 2) = "5"
                kriterium(12, 3) = ""
            Case ""  'keine Eingabe
                kriterium(12, 1) = ""
                kriterium(12, 2) = ""
                kriterium(12, 3) = ""
            Case "*"  'nicht dokumentiert
                kriterium(12, 1) = "*"
                kriterium(12, 2) = ""
                kriterium(12, 3) = ""
        End Select
        txtTropi.Text = kriterium(12, 1)
        MinMaxAnz()
    End Sub

    ''' <summary>
    ''' Row 13 and txtAch follow the same pattern.
    ''' </summary>
    Public Sub E20Ach(ByVal Text) '09.02.10
        Select Case Text
            Case "Y"
                kriterium(13, 1) = "Y"
                kriterium(13, 2) = ""
                kriterium(13, 3) = "46"
            Case "N"
                kriterium(13, 1) = "N"
                kriterium(13, 2) = "14"
                kriterium(13, 3) = ""
            Case ""  'keine Eingabe
                kriterium(13, 1) = ""
                kriterium(13, 2) = ""
                kriterium(13, 3) = ""
            Case "*"  'nicht dokumentiert
                kriterium(13, 1) = "*"
                kriterium(13, 2) = ""
                kriterium(13, 3) = ""
        End Select
        txtAch.Text = kriterium(13, 1)
        MinMaxAnz()
    End Sub
    ''' <summary>
    ''' Row 9 and txtZsako follow the same pattern, except that N leaves both columns 2 and 3 empty,
    ''' so only Y gives the row a value beyond its code.
    ''' </summary>
    Public Sub E21Zsako(ByVal Text) '09.02.10
        Select Case Text
            Case "Y"
                kriterium(9, 1) = "Y"    'unmögliche Kriterienkombination!
                kriterium(9, 2) = ""
                kriterium(9, 3) = "2.5"
            Case "N"
                kriterium(9, 1) = "N"    'unmögliche Kriterienkombination!
                kriterium(9, 2) = ""
                kriterium(9, 3) = ""
            Case ""  'keine Eingabe
                kriterium(9, 1) = ""    'unmögliche Kriterienkombination!
                kriterium(9, 2) = ""
                kriterium(9, 3) = ""
            Case "*"  'nicht dokumentiert
                kriterium(9, 1) = "*"       'unmögliche Kriterienkombination!
                kriterium(9, 2) = ""
                kriterium(9, 3) = ""
        End Select
        txtZsako.Text = kriterium(9, 1)
        MinMaxAnz()
    End Sub

End Class
