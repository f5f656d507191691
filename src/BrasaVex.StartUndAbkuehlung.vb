' Sets up the entry screen on load, checks a license file, and turns the cooling inputs into a
' time window that joins the other criteria. Load seeds starting values and the criterion names,
' sets the help path, locks the display fields and then calls Activ. abkuehlung fills row 17 of
' kriterium from tumg, gewicht, faktor, atemp and trek by solving a double-exponential cooling
' curve, and AbkuehlungNO clears those inputs and that row again. MinMaxAnz then intersects the
' bounds of all criteria rows into one min–max window, marks the rows that set it and displays it.
' The small helpers round values and normalise number strings so that Val, which reads only a
' period as decimal sign, parses them.
Partial Public Class BrasaVex
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Activ must stay last here because it builds its file name from Pfad, which is set further
    ''' down in this handler.
    ''' </summary>
    Private Sub BrasaVex_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' atemp is the body temperature at time zero in abkuehlung; 99 in trek and tumg is also
        ' the value AbkuehlungNO resets them to.
        atemp = 37.2
        trek = 99
        tumg(1) = 99
        tumg(2) = 99
        tumg(3) = 99
        gewicht(1) = 0
        gewicht(2) = 0
        faktor(1) = 0
        faktor(2) = 0
        faktor(3) = 0
        faktor(4) = 0
        faktor(5) = 0
        faktor(6) = 0
        faktor(7) = 0

        ' Column 0 of rows 1 to 17 holds each criterion's name; columns 2 and 3 hold its lower and
        ' upper time bounds, and columns 5 and 6 the Min/Max marks set by MinMaxAnz.
        kriterium(1, 0) = "Lividity beginning"
        kriterium(2, 0) = "Lividity confluction"
        kriterium(3, 0) = "Lividity maximum"
        kriterium(4, 0) = "Lividity thumb pressure"
        kriterium(5, 0) = "Rigor beginning"
        kriterium(6, 0) = "Rigor maximum"
        kriterium(7, 0) = "Electrical excitability eye"
        kriterium(8, 0) = "Electrical excitability mouth"
        kriterium(9, 0) = "Zsako's phenomenon"
        kriterium(10, 0) = "Idiomuscular contraction"
        kriterium(11, 0) = "Atropin"
        kriterium(12, 0) = "Tropicamid"
        kriterium(13, 0) = "Acetylcholin"
        kriterium(14, 0) = "Lividity complete shifting"
        kriterium(15, 0) = "Lividity incomplete shifting"
        kriterium(16, 0) = "Rigor reestablishment"
        ' Row 17 is the row abkuehlung fills.
        kriterium(17, 0) = "Cooling body"


        ' Setting SchalterPfad to 1 makes later loads skip this block, so the path and help file
        ' are set once.
        Select Case SchalterPfad
            Case 0
                Pfad = Application.StartupPath
                ' Ensures a trailing backslash so file names can be appended directly, as Activ
                ' does with ben.ini.
                If Microsoft.VisualBasic.Right(Pfad, 1) <> "\" Then
                    Pfad = Pfad & "\"
                End If
                HelpProvider1.HelpNamespace = Pfad & "DeathTime3_help.chm"
                SchalterPfad = 1
        End Select

        txtEingabe.Enabled = True
        txtEingabe.ReadOnly = False
        lblEmpfehlung.Visible = True
        txtEingabe.Visible = True

        shpGefuehrt.BackColor = Color.LightGreen
        shpSelbst.BackColor = Color.LightSalmon
        shpSichern.BackColor = Color.Maroon
        comSichern.Text = "Directed"


        ' Of the fields handled here, only txtEingabe stays editable; the result fields are
        ' read-only and disabled.
        lblFall.ReadOnly = True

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

        ' The six cooling fields take txtAtropin's colour here; AbkuehlungNO later paints them
        ' Khaki.
        txtTumg1.BackColor = txtAtropin.BackColor
        txtTumg2.BackColor = txtAtropin.BackColor
        txtGewicht1.BackColor = txtAtropin.BackColor
        txtGewicht2.BackColor = txtAtropin.BackColor
        txtFaktor1.BackColor = txtAtropin.BackColor
        txtFaktor2.BackColor = txtAtropin.BackColor

        txtEingabe.Focus()

        Activ()
    End Sub


    ''' <summary>
    ''' Reads Pfad &amp; "ben.ini" line by line: each line becomes one character (its number minus
    ''' 8, read as octal, divided by 3), and the last line, read as hex, is a checksum over the
    ''' others.
    ''' </summary>
    Private Sub Activ()
        Dim ActiCheck As Integer = 0
        Dim Z, DZ As String
        Dim ZZ As Single
        Dim Test1, nkey As Integer
        Dim key, ergebnis, ergeb2 As String
        Dim keyb As Integer
        Dim n As Integer

        n = 0
        keyb = 0
        ergebnis = ""

        'Lesen der Datei mit einem Key und dreifacher Lizenznummer
        key = Pfad + "ben.ini"

        FileOpen(3, key, OpenMode.Input)

        ' The last line's character is appended too, so ergeb2, copied before each append, ends up
        ' holding every character except that one.
        Do Until EOF(3)
            Z = LineInput(3)

            DZ = Str(Val(Z) - 8)

            ZZ = Val("&O" & DZ)
            ZZ = ZZ / 3

            ergeb2 = ergebnis

            ergebnis = ergebnis + Chr(ZZ)

        Loop

        FileClose(3)

        ' Z still holds the last line after the loop; its hex value is compared with the sum of
        ' the character codes in ergeb2.
        nkey = Val("&H" & Z)
        ' Dropping the final character leaves ergebnis equal to ergeb2.
        ergebnis = Microsoft.VisualBasic.Left(ergebnis, Len(ergebnis) - 1)

        For n = 1 To Len(ergeb2)
            keyb = keyb + Asc(Mid(ergeb2, n, 1))
        Next n

        liznem = ergeb2


        'Prüfung: Wenn die Prüfsumme nicht mit dem Key übereinstimmt
        Test1 = keyb - nkey

        ' On a mismatch Picture1 shows My.Resources.by and Timer2 starts with a 5000 ms interval;
        ' liznem is appended to lblLicense either way.
        If Test1 <> 0 Then
            Picture1.Image = My.Resources.by
            Picture1.Visible = True
            Timer2.Enabled = True
            Timer2.Interval = 5000
        End If

        lblLicense.Text = lblLicense.Text + liznem

    End Sub
    '______________________________________________________________________________
    Function rund1(ByVal Wert) As Single
        ' Rounds to one decimal in Single; Math.Round defaults to round-half-to-even, so 2.25
        ' gives 22.5, then 22, then 2.2.
        Dim p, q As Single
        p = CSng(Wert * 10)
        q = Math.Round(p)
        rund1 = q / 10
    End Function

    ''' <summary>
    ''' Same as rund1 with two decimals; without an As clause it returns Object.
    ''' </summary>
    Function rund2(ByVal Wert)
        Dim p, q As Single
        p = CSng(Wert * 100)
        q = Math.Round(p)
        rund2 = q / 100
    End Function


    ''' <summary>
    ''' Gives whole numbers a decimal part, so "12" becomes "12.0"; empty strings and text already
    ''' holding a period or comma come back unchanged.
    ''' </summary>
    Function Komma(ByVal zz As String) As Object
        Dim n As Integer
        Dim pp As String

        If zz = "" Then
            Komma = zz
            Exit Function
        End If

        For n = 1 To Len(zz)
            pp = Mid(zz, n, 1)
            If pp = "." Or pp = "," Then
                Komma = zz
                Exit Function
            End If
        Next

        zz = zz & ".0"
        Komma = zz
    End Function


    ''' <summary>
    ''' Replaces every comma with a period so Val, which accepts only a period, reads the decimal
    ''' part.
    ''' </summary>
    Function KommaPunkt(ByVal Txt As String) As Object
        Dim i As Integer
        For i = 1 To Len(Txt)
            If Mid(Txt, i, 1) = "," Then
                Txt = Microsoft.VisualBasic.Left(Txt, i - 1) & "." & Microsoft.VisualBasic.Right(Txt, Len(Txt) - i)
            End If
        Next
        KommaPunkt = Txt
    End Function


    ''' <summary>
    ''' Removes every space; i steps back after each removal so the character shifted into place is
    ''' checked too, and passes beyond the shortened text see an empty Mid result and do nothing.
    ''' </summary>
    Function LeerWeg(ByVal Text As String) As Object
        Dim i As Integer

        For i = 1 To Len(Text)
            If Mid(Text, i, 1) = " " Then
                Text = Microsoft.VisualBasic.Left(Text, i - 1) + Microsoft.VisualBasic.Right(Text, Len(Text) - i)
                i = i - 1
            End If
        Next
        LeerWeg = Text
    End Function
    '___________________________________________________________________________________
    Function Zahlenausgabe21(ByVal Wert) As String

        ' Formats with a sign slot and one decimal: 7.5 gives a10 = 75, a10i = 70, a10p = 5, so d
        ' = ".5", c = "  7" and the result "   7.5"; integer parts of 10 or more keep only their
        ' last two digits.
        Dim aabs, a10, a10i, a10p As Single
        Dim c, d As String
        d = ""
        c = ""

        aabs = Math.Abs(Wert)
        a10 = aabs * 10
        a10i = Int(aabs) * 10
        a10p = a10 - a10i

        If aabs = Fix(aabs) Then
            d = ".0"
        Else
            d = "." + Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Str(a10p), 1)
        End If

        Select Case Fix(aabs)
            Case Is < 10
                c = "  " + Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Str(Fix(aabs)), 1)
            Case Else
                c = Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Str(Fix(aabs)), 2)
        End Select

        If Wert < 0 Then
            c = "-" & c
        Else
            c = " " & c
        End If

        Zahlenausgabe21 = c & d

    End Function

    'Kriterienbewertung####################################################################################
    Sub abkuehlung()
        ' Solves the cooling curve for three sets, where index 1 and 2 of tumg, gewicht and faktor
        ' are the two inputs and index 3 their mean, then merges the results into a lower bound v
        ' and upper bound obmax for row 17.
        Dim e, tm, f8, fk, fr, lr, f1, f2, asd, dmm, u, v As Single
        Dim lam As Double
        Dim n As Integer
        Dim obmin, obmax As Single

        ' 555 is also the no-upper-bound value MinMaxAnz starts max with.
        obmin = 555
        obmax = 555    'Alterspalte mit Kühlregeln füllen

        u = 0
        v = 0

        kriterium(17, 2) = "-"
        kriterium(17, 3) = "-"

        'Sicherung matching vornehmen
        If faktor(6) > 0 Then
            ' A positive faktor(6) or faktor(7) takes precedence over faktor(4) or faktor(5) as
            ' the factor for sets 1 and 2.
            faktor(1) = faktor(6)
        Else
            faktor(1) = faktor(4)
        End If

        If faktor(7) > 0 Then
            faktor(2) = faktor(7)
        Else
            faktor(2) = faktor(5)
        End If

        ' Set 3, the mean of sets 1 and 2, is the one that gets the tolerance band below.
        tumg(3) = (tumg(1) + tumg(2)) / 2
        gewicht(3) = (gewicht(1) + gewicht(2)) / 2
        faktor(3) = (faktor(1) + faktor(2)) / 2


        'Schleife zur Sackkuehlung uber k=1 - als ob nur eine Lebertemperatur vorläge
        For n = 1 To 3

            ' tm only selects the branch below; the formulas read tumg(n) directly.
            tm = tumg(n)   'aktuell angestrebte Temperatur = T(m)  abgelesene Temperatur im Magen

            ' f1 - f2 always equals atemp - tumg(n), so the curve starts at atemp at time 0; below
            ' 23.3 the second term decays five times as fast as the first, otherwise ten times.
            If tm < 23.3F Then     ' Sackqueotient bestimmen    (fuer zeitschranke [maximal] fuer das Eintreten der Totenstarre)
                f1 = (atemp - tumg(n)) * 1.25     'a
                f2 = (atemp - tumg(n)) * 0.25     'b
                asd = 5
            Else
                f1 = (atemp - tumg(n)) * 1.11     'a
                f2 = (atemp - tumg(n)) * 0.11     'b
                asd = 10
            End If
            ' For gewicht 70 and faktor 1, lam is about -0.0617, so both terms decay; the product
            ' gewicht(n) * faktor(n) must be positive for lam to be finite.
            lam = Math.Pow((gewicht(n) * faktor(n)), -0.625) * (-1.2815) + 0.0284  'lambda

            'berechnungsgenauigkeit mit schleife erhöhen. tumg konstant
            fk = 100     'festgelegtes Rechenkinterval bis ... + 
            ' The search for the first time cc1 at which the curve reaches trek starts with steps
            ' of 50 from 50 to 100, and each pass narrows to the last step before the crossing
            ' while dividing the step by lr.
            fr = 50  '2 anfangsrechenintervall

            lr = 10  'laufindex = anzahl der berechnungsschleifen innerhalb feste zeit
            f8 = 50 'Parallelverschiebung

            Dim cc1, ff5 As Single

Nochmal:
            For cc1 = f8 To fk Step fr

                ff5 = (Math.Exp(lam * (cc1)) * f1 - Math.Exp(lam * asd * (cc1)) * f2 + tumg(n))

                If ff5 <= trek Then Exit For

            Next
            ' An exact hit ends the search at once.
            If ff5 = trek Then GoTo spr

            ' A crossing at 100 gives the next pass 55 to 100 in steps of 5; if no step crossed,
            ' cc1 is fk + fr, so the window moves forward instead.
            f8 = cc1 - fr
            fk = cc1
            fr = fr / lr

            f8 = f8 + fr
            ' From a step of 0.05 on, each pass only halves the step; the search ends once it
            ' drops below 0.0005.
            If fr = 0.05F Then lr = 2
            If fr < 0.0005 Then GoTo spr
            GoTo Nochmal

spr:
            'zeit cc1 Übersetzung in für Programm brauchbare Werte

            cc1 = rund1(cc1)
            ' dmm is the share of the start-to-ambient difference still left: with atemp 37.2,
            ' tumg 20 and trek 30 it is 10 / 17.2, about 0.58.
            dmm = (trek - tumg(n)) / (atemp - tumg(n))

            Select Case n
                ' Set 1 gives the candidate lower bound u; below 0.1 the bounds open to 0 and 500
                ' and sets 2 and 3 are skipped.
                Case 1
                    u = cc1
                    If dmm < 0.1 Then
                        v = 0
                        obmax = 500
                        Exit For
                    End If
                Case 2
                    ' Set 2 gives the candidate upper bound obmin, forced to 300 below 0.1.
                    obmin = cc1
                    If dmm < 0.1 Then obmin = 300
                Case 3

                    ' The tolerance e widens as dmm falls, and more when faktor(3) is not exactly
                    ' 1: dmm 0.58 gives e = 2.8, so a time of 10.0 yields 7.2 to 12.8.
                    Select Case dmm
                        Case Is >= 0.5
                            e = 2.8
                        Case Is >= 0.3
                            If faktor(3) = 1 Then
                                e = 3.2
                            Else
                                e = 4.5
                            End If
                        Case Is >= 0.2
                            If faktor(3) = 1 Then
                                e = 4.5
                            Else
                                e = 7
                            End If
                        Case Is >= 0.1
                            If faktor(3) = 1 Then
                                e = 7
                            Else
                                e = 10
                            End If
                        Case Else
                            e = 10
                    End Select

                    v = cc1 - e
                    obmax = cc1 + e
                    If v < 0 Then v = 0
                    If obmax < 0 Then obmax = 0
                    ' Low dmm pushes the upper bound to 300 or more, which later discards it;
                    ' below 0.1, a trek - tumg(3) gap under 1 also drops the lower bound to 0.
                    Select Case dmm
                        Case Is < 0.1
                            dmm = trek - tumg(3)
                            If dmm < 1 Then
                                v = 0
                                obmax = 500
                            Else
                                obmax = 400
                            End If
                        Case Is < 0.2
                            obmax = 300
                    End Select
            End Select

        Next

        ' Taking the smaller lower and the larger upper bound makes the window cover all three
        ' sets.
        If u < v Then v = u
        If obmin > obmax Then obmax = obmin
        'Min- Max Grenzen vor arbeiten
        v = rund1(v)
        obmax = rund1(obmax)

        ' When both atemp and trek exceed 37.2 the lower bound becomes 0, and an upper bound over
        ' 299 becomes 500.
        If atemp > 37.2 And trek > 37.2 Then v = 0


        If obmax > 299 And atemp > 37.2 And trek > 37.2 Then obmax = 500

        ' An upper bound over 299 counts as none: row 17 gets empty bounds and the marker "~", so
        ' MinMaxAnz skips it.
        If obmax > 299 Then

            kriterium(17, 2) = ""
            kriterium(17, 3) = ""
            kriterium(17, 1) = "~"

        Else

            ' Str output is given a decimal part and a period so Val in MinMaxAnz reads it back.
            kriterium(17, 2) = KommaPunkt(Komma(Str(v)))
            kriterium(17, 3) = KommaPunkt(Komma(Str(obmax)))
            kriterium(17, 1) = "Y"
            Picture1.Visible = False

        End If


    End Sub

    'Kriterienrucknahme####################################################################################
    Sub AbkuehlungNO()
        ' Withdraws the cooling criterion: clears columns 2 to 6 of row 17, resets the inputs to
        ' their load values, blanks and recolours the boxes and recomputes the window; tumg(3) and
        ' gewicht(3) are rebuilt by the next abkuehlung.
        Dim n As Integer

        For n = 2 To 6
            kriterium(17, n) = ""
        Next

        trek = 99
        tumg(1) = 99
        tumg(2) = 99
        gewicht(1) = 0
        gewicht(2) = 0

        For n = 1 To 7
            faktor(n) = 0
        Next

        txtTrek.Text = ""
        txtTumg1.Text = ""
        txtTumg2.Text = ""
        txtGewicht1.Text = ""
        txtGewicht2.Text = ""
        txtFaktor1.Text = ""
        txtFaktor2.Text = ""
        txtFaktor46.Text = ""
        txtFaktor57.Text = ""

        txtTumg1.BackColor = Color.Khaki
        txtTumg2.BackColor = Color.Khaki
        txtGewicht1.BackColor = Color.Khaki
        txtGewicht2.BackColor = Color.Khaki
        txtFaktor1.BackColor = Color.Khaki
        txtFaktor2.BackColor = Color.Khaki

        MinMaxAnz()


    End Sub
    '########################################################################################################################################
    Sub MinMaxAnz()
        ' Intersects the criteria windows: min becomes the largest lower bound in column 2 and max
        ' the smallest upper bound in column 3, skipping empty cells, so bounds 2–8 and 5–12 give
        ' 5 to 8.
        Dim n As Integer
        Dim Abstand As Single
        Dim Zelle As String

        ' min starts at 0 and max at 555, the value meaning no upper bound.
        min = 0
        max = 555

        For n = 1 To 17

            Zelle = kriterium(n, 2)
            If Zelle = "" Then
            Else
                If rund1(Val((kriterium(n, 2)))) >= min Then min = rund1((Val(kriterium(n, 2))))
            End If


            Zelle = kriterium(n, 3)
            If Zelle = "" Then
            Else

                If rund1(Val(kriterium(n, 3))) <= max Then max = rund1(Val(kriterium(n, 3)))
            End If

        Next n

        'Bemerkung Min-Werte
        For n = 1 To 17

            Zelle = kriterium(n, 2)
            If Zelle = "" Then
                kriterium(n, 5) = ""

            Else
                '      kriterium(n, 2) ist der Wert aus dem mit anderen Kriterien zu vergleichen ist
                Abstand = rund1(rund1(Val(kriterium(n, 2))) - rund1(min))

                ' Both sides are rounded to one decimal before comparing, and every row whose
                ' rounded bound equals the limit gets the mark.
                Select Case Abstand

                    Case Is = 0
                        kriterium(n, 5) = "Min"

                        'Wenn das wert genau identisch mit min is, dann kriterium (n,5) = Min

                    Case Else
                        kriterium(n, 5) = ""

                End Select
            End If
            'Bemerkung Max-Werte
            Zelle = kriterium(n, 3)
            If Zelle = "" Then
                kriterium(n, 6) = ""

            Else
                Abstand = rund1(rund1(Val(kriterium(n, 3))) - rund1(max))

                Select Case Abstand


                    Case Is = 0
                        kriterium(n, 6) = "Max"
                    Case Else
                        kriterium(n, 6) = ""

                End Select
            End If
        Next n

        Grenzbildner()

        ' max still at 555 means no row gave an upper bound, so only min is shown; min above max
        ' means the criteria contradict, flagged by Achtung and a pink AnalogTxt.
        If max < 555 Then

            If min > max Then


                Achtung.Visible = True
                AnalogTxt.BackColor = Color.FromArgb(255, 192, 192)
            Else
                Achtung.Visible = False
                AnalogTxt.BackColor = Color.White
            End If
            DezText.Text = Komma(KommaPunkt(Str(min))) & " - " & Komma(KommaPunkt(Str(max)))
            Realzeit()
        Else

            DezText.Text = CStr(min) & " - xx"
            AnalogTxt.Text = ""
        End If
    End Sub

End Class
