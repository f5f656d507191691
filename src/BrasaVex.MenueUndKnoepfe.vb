' Handles the main form's input box, result list, help, restart and case files. Key presses in
' txtEingabe are filtered by the current entry stage in Programmstelle, and Enter hands the entry
' on to Empfehlung. Restart and ReTest reset or partly clear the shared case state: the kriterium
' table, fall, atemp, trek, tumg, gewicht and faktor. prgSpeichern writes that state to a .dtd
' text file with its notes beside it as .rtf. LoadToolStripMenuItem_Click runs Restart first and
' then reads the lines back in the same order. The result list is built from the kriterium rows
' that hold an input.
Imports System.IO
Imports System.Math
Imports System.Media


Partial Public Class BrasaVex
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter commits the entry. Any other key is checked against the rules of the current stage,
    ''' and setting e.Handled drops it. Each stage sets MaxLength when its first key arrives, so
    ''' that key is already checked against the new limit.
    ''' </summary>
    Private Sub txtEingabe_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEingabe.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ' Only at stage 0 does the text become the case designation, shown in the label and
            ' the title bar. Empfehlung runs on Enter at every stage.
            If Programmstelle = 0 Then
                fall = txtEingabe.Text
                lblFall.Text = fall
                Me.Text = "BrasaVex deathtime 3.0   -   " & fall
            End If
            Empfehlung()
        Else

            'Vorab alle Zeichen überprüfen
            Dim lenge, lauf, Zeichen As Integer
            Dim zchn As String
            Select Case Programmstelle
                Case 0
                    ' Accepts ASCII digits, both letter cases, space, backspace, a few punctuation
                    ' marks and some further character codes. MaxLength 37 replaces the 23 that
                    ' Restart set, as soon as the first key arrives.
                    txtEingabe.MaxLength = 37
                    Zeichen = Asc(e.KeyChar)
                    If (Zeichen >= 48 And Zeichen <= 57) Or _
                        (Zeichen >= 65 And Zeichen <= 90) Or _
                        (Zeichen >= 97 And Zeichen <= 122) Or _
                        Zeichen = 40 Or Zeichen = 41 Or Zeichen = 44 Or _
                        Zeichen = 45 Or Zeichen = 35 Or Zeichen = 252 Or _
                        Zeichen = 228 Or Zeichen = 246 Or Zeichen = 196 Or _
                        Zeichen = 214 Or Zeichen = 220 Or Zeichen = 36 Or _
                        Zeichen = 128 Or Zeichen = 223 Or Zeichen = 8 Or _
                        Zeichen = 32 Then
                    Else
                        e.Handled = True
                    End If
                Case 1
                    ' Signed number or a lone "*": at most five characters, an optional leading
                    ' minus and one decimal separator. For example, after "12," a further "." is
                    ' refused, and after "*" no digit is accepted.
                    txtEingabe.MaxLength = 5
                    Zeichen = Asc(e.KeyChar)
                    If (Zeichen >= 48 And Zeichen <= 57) Then
                        lenge = Len(txtEingabe.Text)
                        For lauf = 1 To lenge
                            zchn = Mid(txtEingabe.Text, lauf, 1)
                            ' A "*" anywhere in the text blocks further digits, so "*" stays the
                            ' whole entry.
                            If zchn = "*" Then e.Handled = True
                        Next
                    ElseIf Zeichen = 8 Then
                    ElseIf Zeichen = 45 Then
                        ' A minus is accepted only while the box is empty, so it can only be the
                        ' first character.
                        If Len(txtEingabe.Text) = 0 Then
                        Else
                            e.Handled = True
                        End If
                    ElseIf Zeichen = 44 Or Zeichen = 46 Then
                        lenge = Len(txtEingabe.Text)
                        For lauf = 1 To lenge
                            zchn = Mid(txtEingabe.Text, lauf, 1)
                            ' Only one decimal separator, comma or period, is allowed, and none
                            ' once a "*" is present.
                            If zchn = "." Or zchn = "," Or zchn = "*" Then e.Handled = True
                        Next
                    ElseIf Zeichen = 42 Then
                        ' A "*" is accepted only in an empty box.
                        If Len(txtEingabe.Text) > 0 Then
                            e.Handled = True
                        End If
                    Else
                        e.Handled = True
                    End If

                Case 2
                    ' Digits, periods and backspace, up to 10 characters, the length of the
                    ' "dd.mm.Year" placeholder that Restart puts in lblDatum.
                    txtEingabe.MaxLength = 10
                    Zeichen = Asc(e.KeyChar)
                    If (Zeichen >= 48 And Zeichen <= 57) Or _
                        Zeichen = 46 Or Zeichen = 8 Then
                    Else
                        e.Handled = True
                    End If

                Case 3
                    ' Digits, colons and backspace, up to 8 characters, the length of the
                    ' "Hr:Mi:Se" placeholder in lblZeit.
                    txtEingabe.MaxLength = 8
                    Zeichen = Asc(e.KeyChar)
                    If (Zeichen >= 48 And Zeichen <= 57) Or _
                        Zeichen = 58 Or Zeichen = 8 Then
                    Else
                        e.Handled = True
                    End If

                Case 4, 5
                    ' Same rules as stage 1 but without "*", so an entry here cannot be skipped
                    ' from the keyboard.
                    txtEingabe.MaxLength = 5
                    Zeichen = Asc(e.KeyChar)
                    If (Zeichen >= 48 And Zeichen <= 57) Or Zeichen = 8 Then
                    ElseIf Zeichen = 45 Then
                        If Len(txtEingabe.Text) = 0 Then
                        Else
                            e.Handled = True
                        End If
                    ElseIf Zeichen = 44 Or Zeichen = 46 Then
                        lenge = Len(txtEingabe.Text)
                        For lauf = 1 To lenge
                            zchn = Mid(txtEingabe.Text, lauf, 1)
                            If zchn = "." Or zchn = "," Then e.Handled = True
                        Next
                    Else
                        e.Handled = True
                    End If

                Case 6, 7
                    ' Unsigned number of up to six characters with one decimal separator.
                    txtEingabe.MaxLength = 6
                    Zeichen = Asc(e.KeyChar)
                    If (Zeichen >= 48 And Zeichen <= 57) Then
                    ElseIf Zeichen = 8 Then
                    ElseIf Zeichen = 44 Or Zeichen = 46 Then
                        lenge = Len(txtEingabe.Text)
                        For lauf = 1 To lenge
                            zchn = Mid(txtEingabe.Text, lauf, 1)
                            If zchn = "." Or zchn = "," Then e.Handled = True
                        Next
                    Else
                        e.Handled = True
                    End If

                Case 8, 9
                    txtEingabe.MaxLength = 4
                    ' Every key press in stages 8 and 9 shows image c2 and sets pict to 3. This
                    ' undoes any switch to cu1 that Picture1_Click made since the last key.
                    Picture1.Image = My.Resources.c2
                    Picture1.Visible = True
                    pict = 3
                    Zeichen = Asc(e.KeyChar)
                    If (Zeichen >= 48 And Zeichen <= 57) Then
                    ElseIf Zeichen = 8 Then
                    ElseIf Zeichen = 44 Or Zeichen = 46 Then
                        lenge = Len(txtEingabe.Text)
                        For lauf = 1 To lenge
                            zchn = Mid(txtEingabe.Text, lauf, 1)
                            If zchn = "." Or zchn = "," Then e.Handled = True
                        Next
                    Else
                        e.Handled = True
                    End If

                Case 10 To 15, 17 To 25
                    ' Yes/no stages: one character, which may be Y, N, "*" or backspace.
                    txtEingabe.MaxLength = 1
                    Zeichen = Asc(e.KeyChar)
                    Select Case Zeichen
                        Case 78, 89 ' N, Y
                        Case 42, 8 '*, <--
                        ' Lower-case y and n are turned into the upper-case letter by setting Text
                        ' directly. The key itself is left unhandled.
                        Case 121
                            txtEingabe.Text = "Y"
                        Case 110
                            txtEingabe.Text = "N"
                        Case Else
                            e.Handled = True
                    End Select
                Case 16
                    txtEingabe.MaxLength = 1
                    ' Stage 16 shows image e2 with pict 2, which Picture1_Click does not toggle.
                    ' Besides Y, N, "*" and backspace it accepts the single digits 0 to 6.
                    Picture1.Image = My.Resources.e2
                    Picture1.Visible = True
                    pict = 2
                    Zeichen = Asc(e.KeyChar)
                    If Zeichen >= 48 And Zeichen <= 54 Then
                    Else
                        Select Case Zeichen
                            Case 78, 89 ' N, Y
                            Case 42, 8 '*, <--
                            Case Else
                                e.Handled = True
                        End Select
                    End If

            End Select

        End If
    End Sub
    Private Sub txtEingabe_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEingabe.LostFocus
        ' The hint picture shows only while the input box has focus. The stage handlers show it
        ' again on the next key.
        Picture1.Visible = False
    End Sub
    Private Sub Picture1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Picture1.Click
        'Funktion aktiv, da Picture sichbar
        'Umschalten des Pfeiles
        If Not Picture1.Visible = True Then GoTo Picture1_Click_Exit
        ' Toggles between c2 (pict 3) and cu1 (pict 4). For pict 1 or 2 a click changes nothing.
        Select Case pict
            Case 3
                Picture1.Image = My.Resources.cu1
                pict = 4
            Case 4
                Picture1.Image = My.Resources.c2
                pict = 3
            Case 1, 2
        End Select
Picture1_Click_Exit:
    End Sub

    ''' <summary>
    ''' The result list is hidden first, because its rows would no longer match the state after
    ''' ReTest.
    ''' </summary>
    Private Sub comNeutest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comNeutest.Click
        If livListe1.Visible Then
            livListe1.Visible = False
        End If
        ReTest()
    End Sub
    ''' <summary>
    ''' Clears the "*" skip markers in rows 11 to 16 so that those criteria can be entered again,
    ''' then refreshes the form. It leaves the input box empty and ready for one-character entries.
    ''' </summary>
    Sub ReTest()
        If kriterium(11, 1) = "*" Then kriterium(11, 1) = ""
        txtAtropin.Text = kriterium(11, 1)
        If kriterium(12, 1) = "*" Then kriterium(12, 1) = ""
        txtTropi.Text = kriterium(12, 1)
        If kriterium(13, 1) = "*" Then kriterium(13, 1) = ""
        txtAch.Text = kriterium(13, 1)
        If kriterium(3, 1) = "*" Then kriterium(14, 1) = ""
        If kriterium(6, 1) = "*" Then kriterium(15, 1) = ""
        If kriterium(14, 1) = "*" Then kriterium(14, 1) = ""
        If kriterium(15, 1) = "*" Then kriterium(15, 1) = ""
        If kriterium(16, 1) = "*" Then kriterium(16, 1) = ""
        ' These calls run after the markers are cleared, so they see empty entries rather than
        ' "*".
        RigorAnz()
        LivorAnz()
        MinMaxAnz()
        If comSichern.Text = "Edit" Then Umschalt()
        Verteiler()
        AnzEmpfehlung()
        txtEingabe.Text = ""
        txtEingabe.MaxLength = 1
        txtEingabe.Focus()
    End Sub
    Private Sub comRestar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comRestar.Click
        Dim Meldung As String = "Do you want to save entries?"
        ' DefaultButton2 makes No the default button. Cancel, or closing the box, leaves the case
        ' untouched.
        Dim Antwort As MsgBoxResult = MsgBox(Meldung, MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "ReStart")
        Select Case Antwort
            Case MsgBoxResult.Yes
                ' prgSpeichern returns nothing, so Restart runs even if the user cancels the save
                ' dialog.
                prgSpeichern()
                Call Restart()
            Case MsgBoxResult.No
                Call Restart()
        End Select
    End Sub
    ''' <summary>
    ''' Returns the form to stage 0 with all case values at their defaults. Loading a file runs this
    ''' before it reads anything.
    ''' </summary>
    Sub Restart()
        Dim lauf, index As Integer
        If livListe1.Visible Then
            livListe1.Visible = False
        End If
        fallsave = ""
        rtfNotes.Rtf = ""
        rtfDruck.Rtf = ""
        Me.Text = "BrasaVex deathtime 3.0"
        ' Only columns 1 to 6 are cleared. Column 0 holds the method names that the result list
        ' shows, so it survives.
        For lauf = 1 To 17
            For index = 1 To 6
                kriterium(lauf, index) = ""
            Next
        Next
        ' Stage 0 means the next Enter takes the text as the case designation.
        Programmstelle = 0
        min = 0
        max = 0
        atemp = 37.2
        trek = 99
        tumg(1) = 99
        tumg(2) = 99
        gewicht(1) = 0
        gewicht(2) = 0
        For lauf = 1 To 7
            faktor(lauf) = 0
        Next
        fall = ""
        datum = ""
        uhrzeit = ""
        Version = ""
        txtAtemp.Text = CStr(atemp)
        txtTrek.Text = ""
        txtTumg1.Text = ""
        txtTumg2.Text = ""
        txtGewicht1.Text = ""
        txtGewicht2.Text = ""
        txtFaktor1.Text = ""
        txtFaktor2.Text = ""
        txtFaktor46.Text = ""
        txtFaktor57.Text = ""
        ' These rows were just emptied, so the boxes show empty text.
        txtAtropin.Text = kriterium(11, 1)
        txtTropi.Text = kriterium(12, 1)
        txtAch.Text = kriterium(13, 1)
        txtZsako.Text = kriterium(14, 1)
        txtImw.Text = kriterium(15, 1)
        txtElekA.Text = kriterium(7, 1)
        txtElekM.Text = kriterium(8, 1)
        lblEmpfehlung.Text = "Designation of case"
        txtEingabe.Text = ""
        ' Stage 0's key filter raises this limit to 37 on the first key.
        txtEingabe.MaxLength = 23
        lblDatum.Text = "dd.mm.Year"
        lblZeit.Text = "Hr:Mi:Se"
        lblFall.Text = ""
        AnalogTxt.Text = ""
        Achtung.Visible = False
        AnalogTxt.BackColor = Color.White
        ' A Khaki background marks the fields left out after "*" for the rectal temperature. They
        ' stay locked and get back the standard background.
        If txtTumg1.BackColor = Color.Khaki Then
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
            txtTumg1.BackColor = txtAtropin.BackColor
            txtTumg2.BackColor = txtAtropin.BackColor
            txtGewicht1.BackColor = txtAtropin.BackColor
            txtGewicht2.BackColor = txtAtropin.BackColor
            txtFaktor1.BackColor = txtAtropin.BackColor
            txtFaktor2.BackColor = txtAtropin.BackColor
        End If
        RigorAnz()
        LivorAnz()
        zeit()
        If comSichern.Text = "Edit" Then Umschalt()
        Picture1.Visible = False
        txtEingabe.Focus()
    End Sub
    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        ' Mono finds xdg-open for a document but does not start it, so there xdg-open is started
        ' directly, with the path in the system's own form.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            ' The path is quoted so that spaces survive, and its backslashes become forward
            ' slashes. Pfad must end with a separator, because the file name is appended directly.
            System.Diagnostics.Process.Start("xdg-open", """" & Replace(Pfad, "\", "/") & "DeathTime3_help.chm""")
        Else
            System.Diagnostics.Process.Start(Pfad & "DeathTime3_help.chm")
        End If
    End Sub
    ''' <summary>
    ''' Clear removes both the items and the columns, so opening the list again rebuilds it without
    ''' duplicate headers.
    ''' </summary>
    Private Sub LivErstellen()
        With livListe1
            .Clear()
            .View = View.Details
            .LabelEdit = True
            .AllowColumnReorder = True
            .FullRowSelect = True
            .GridLines = True
            .TabIndex = 55
            .Visible = True
            ' This parent is short-lived, because ListViewAnzeige later adds the list to the
            ' form's own Controls, which moves it there.
            .Parent = Picture1
            .HeaderStyle = ColumnHeaderStyle.Nonclickable
            'Add column header
            With .Columns
                ' The six headers match the six values that ListViewAnzeige adds per row: the
                ' name, then kriterium columns 1, 2, 3, 5 and 6.
                .Add("Method", 200, HorizontalAlignment.Center)
                .Add("Key input", 90, HorizontalAlignment.Center)
                .Add("Resultant min (h/p.m.)", 170, HorizontalAlignment.Center)
                .Add("Resultant max (h/p.m.)", 170, HorizontalAlignment.Center)
                .Add("Lower limit", 90, HorizontalAlignment.Center)
                .Add("Upper limit", 90, HorizontalAlignment.Center)
            End With
        End With
        Call ListViewAnzeige()
    End Sub

    ''' <summary>
    ''' Adds one row per criterion that has an input in column 1. Column 4 of kriterium is never
    ''' shown. Index 0 of lvi stays unused.
    ''' </summary>
    Sub ListViewAnzeige()
        Dim i As Integer
        Dim lvi(17) As ListViewItem
        For i = 1 To 17
            If Not kriterium(i, 1) = "" Then
                ' For row 17, an input of "~" or "*" replaces the min and max columns with fixed
                ' text. Any other input shows the computed values like the other rows.
                If i = 17 Then
                    Select Case kriterium(17, 1)
                        Case "~"
                            lvi(i) = livListe1.Items.Add(kriterium(i, 0))

                            With lvi(i)
                                .Checked = True
                                .SubItems.Add(kriterium(i, 1))
                                .SubItems.Add("temperature method")
                                .SubItems.Add("is unsafe")
                                .SubItems.Add(kriterium(i, 5))
                                .SubItems.Add(kriterium(i, 6))
                            End With
                        Case "*"
                            lvi(i) = livListe1.Items.Add(kriterium(i, 0))
                            With lvi(i)
                                .Checked = True
                                .SubItems.Add(kriterium(i, 1))
                                .SubItems.Add("temperature method")
                                .SubItems.Add("not used")
                                .SubItems.Add(kriterium(i, 5))
                                .SubItems.Add(kriterium(i, 6))
                            End With
                        Case Else
                            lvi(i) = livListe1.Items.Add(kriterium(i, 0))

                            With lvi(i)
                                .Checked = True
                                .SubItems.Add(kriterium(i, 1))
                                .SubItems.Add(kriterium(i, 2))
                                .SubItems.Add(kriterium(i, 3))
                                .SubItems.Add(kriterium(i, 5))
                                .SubItems.Add(kriterium(i, 6))

                            End With

                    End Select

                Else
                    lvi(i) = livListe1.Items.Add(kriterium(i, 0))
                    With lvi(i)
                        .Checked = True
                        .SubItems.Add(kriterium(i, 1))
                        .SubItems.Add(kriterium(i, 2))
                        .SubItems.Add(kriterium(i, 3))
                        .SubItems.Add(kriterium(i, 5))
                        .SubItems.Add(kriterium(i, 6))

                    End With
                End If
            End If
        Next
        ' Adding the list to the form's Controls takes it off Picture1. BringToFront draws it
        ' above the other controls.
        Me.Controls.Add(livListe1)
        livListe1.BringToFront()
    End Sub

    ''' <summary>
    ''' Each opening rebuilds the list from the current kriterium table, so it reflects the latest
    ''' entries.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If livListe1.Visible Then
            livListe1.Visible = False
        Else
            Call LivErstellen()
            livListe1.Visible = True
        End If
    End Sub

    Private Sub LoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadToolStripMenuItem.Click

        Dim index, lauf As Integer
        Dim Datei, Notizdatei, msg As String
        Dim eingabe As String
        Dim OeffnenDialog As OpenFileDialog = New OpenFileDialog()
        OeffnenDialog.Multiselect = False
        OeffnenDialog.InitialDirectory = Pfad & "data\"
        OeffnenDialog.Filter = "DeathTime-files (*.dtd)|*.dtd"
        OeffnenDialog.Title = "open file"
        Notizdatei = ""
        ' Restart runs before reading, so the notes are cleared and any value the file lacks
        ' starts from its default.
        If OeffnenDialog.ShowDialog() = DialogResult.OK Then
            'vor laden immer Restart
            Call Restart()
            For Each Datei In OeffnenDialog.FileNames
                FileOpen(2, Datei, OpenMode.Input)
                Try
                ' One record is 126 lines: 11 header lines, 17 × 6 = 102 criterion cells and 3 + 3
                ' + 7 = 13 numbers. If a file holds more records, each one overwrites the one
                ' before.
                While Not EOF(2)
                    fall = LineInput(2)
                    eingabe = LineInput(2)
                    eingabe = LeerWeg(eingabe)
                    eingabe = KommaPunkt(eingabe)
                    ' Val reads only a period as the decimal separator and stops at the first
                    ' character it cannot use. Each number therefore passes through LeerWeg and
                    ' KommaPunkt first.
                    atemp = Val(eingabe)
                    eingabe = LineInput(2)
                    eingabe = LeerWeg(eingabe)
                    eingabe = KommaPunkt(eingabe)
                    trek = Val(eingabe)
                    datum = LineInput(2)
                    uhrzeit = LineInput(2)
                    eingabe = LineInput(2)
                    eingabe = LeerWeg(eingabe)
                    eingabe = KommaPunkt(eingabe)
                    min = Val(eingabe)
                    eingabe = LineInput(2)
                    eingabe = LeerWeg(eingabe)
                    eingabe = KommaPunkt(eingabe)
                    max = Val(eingabe)
                    ' Version takes the first of the three "V3" lines that prgSpeichern writes.
                    ' The next three reads skip the other two "V3" lines and the saved
                    ' Programmstelle.
                    Version = LineInput(2)
                    msg = LineInput(2)
                    msg = LineInput(2)
                    msg = LineInput(2)
                    ' Only files with the "V3" marker have a notes file whose name is derived from
                    ' theirs.
                    If Version = "V3" Then
                        Notizdatei = Datei
                    End If

                    For index = 1 To 17
                        For lauf = 1 To 6
                            ' The file holds columns 1 to 6 of each row. Column 0, the method
                            ' name, keeps the value the program already has.
                            kriterium(index, lauf) = LineInput(2)
                        Next
                    Next
                    For index = 1 To 3
                        eingabe = LineInput(2)
                        eingabe = LeerWeg(eingabe)
                        eingabe = KommaPunkt(eingabe)
                        tumg(index) = Val(eingabe)
                    Next
                    For index = 1 To 3
                        eingabe = LineInput(2)
                        eingabe = LeerWeg(eingabe)
                        eingabe = KommaPunkt(eingabe)
                        gewicht(index) = Val(eingabe)
                    Next
                    For index = 1 To 7
                        eingabe = LineInput(2)
                        eingabe = LeerWeg(eingabe)
                        eingabe = KommaPunkt(eingabe)
                        faktor(index) = Val(eingabe)
                    Next

                End While
                Finally
                FileClose(2)
                End Try
            Next
            If Version = "V3" Then
                ' Swaps the last four characters for ".rtf", so "case.dtd" becomes "case.rtf".
                Notizdatei = Microsoft.VisualBasic.Left(Notizdatei, Len(Notizdatei) - 4) & ".rtf"
                rtfNotes.LoadFile(Notizdatei)
            End If
            Picture1.Visible = False
            ' Stage 26 is set whatever stage was saved, since the saved value was skipped above.
            Programmstelle = 26
            Call prgEintragLaden()
            If Not fall = "" Then Me.Text = "BrasaVex deathtime 3.0   -   " & fall
            Call Empfehlung()
        End If
    End Sub
    Public Sub prgSpeichern()
        Dim lauf As Integer
        Dim Zeichen As Integer
        Dim datei, savefile As String
        ' The suggested name is the name of the last save if there is one, otherwise the case
        ' designation, otherwise today's date.
        If fallsave = "" Then
            If fall = "" Then
                Dim Tagesdatum As String
                Tagesdatum = DateString
                ' DateString has the form MM-dd-yyyy. The month, day and year pieces are reordered
                ' into dd-MM-yyyy.
                savefile = Mid(Tagesdatum, 4, 2) & "-" & Microsoft.VisualBasic.Left(Tagesdatum, 2) & "-" & Microsoft.VisualBasic.Right(Tagesdatum, 4)
                fallsave = savefile
            Else
                fallsave = fall
            End If
        End If

        Dim SpeichernDialog As SaveFileDialog = New SaveFileDialog()
        SpeichernDialog.InitialDirectory = Pfad & "data\"
        SpeichernDialog.Filter = "Pachy-Dateien (*.dtd)|*.dtd"
        SpeichernDialog.Title = "Save case"
        SpeichernDialog.FileName = fallsave
        SpeichernDialog.CheckFileExists = False

        If SpeichernDialog.ShowDialog() = DialogResult.OK Then

            fallsave = SpeichernDialog.FileName
            ' Keeps the text after the last backslash and before the last period, so
            ' "D:\data\case7.dtd" gives "case7". That name becomes the suggestion for the next
            ' save.
            For lauf = 1 To Len(fallsave)
                If Mid(fallsave, lauf, 1) = "\" Then Zeichen = lauf
            Next
            fallsave = Microsoft.VisualBasic.Right(fallsave, Len(fallsave) - Zeichen)
            For lauf = 1 To Len(fallsave)
                If Mid(fallsave, lauf, 1) = "." Then Zeichen = lauf
            Next
            fallsave = Microsoft.VisualBasic.Left(fallsave, Zeichen - 1)
            For Each datei In SpeichernDialog.FileNames
                FileOpen(1, datei, OpenMode.Output)
                ' The lines must stay in exactly the order that LoadToolStripMenuItem_Click reads
                ' them, or every later value shifts.
                PrintLine(1, fall)
                PrintLine(1, atemp)
                PrintLine(1, trek)
                PrintLine(1, datum)
                PrintLine(1, uhrzeit)
                PrintLine(1, min)
                PrintLine(1, max)
                PrintLine(1, "V3")
                PrintLine(1, "V3")
                PrintLine(1, "V3")
                ' The stage is written as the 11th line, but loading skips it.
                PrintLine(1, Programmstelle)
                'Regeln
                For lauf = 1 To 17
                    For Zeichen = 1 To 6
                        PrintLine(1, kriterium(lauf, Zeichen))
                    Next
                Next
                For lauf = 1 To 3
                    PrintLine(1, tumg(lauf))
                Next
                For lauf = 1 To 3
                    PrintLine(1, gewicht(lauf))
                Next
                For lauf = 1 To 7
                    PrintLine(1, faktor(lauf))
                Next

                FileClose(1)
                ' The notes go beside the case file under the same name, with the last four
                ' characters replaced by ".rtf", which is the name that loading looks for.
                savefile = Microsoft.VisualBasic.Left(datei, Len(datei) - 4) & ".rtf"
                rtfNotes.SaveFile(savefile)
            Next

        End If
    End Sub

    Private Sub FileToolStripMenuItem_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileToolStripMenuItem.DropDownOpening
        ' Opening the File menu hides the result list, as the new-test, restart and load paths
        ' also do.
        If livListe1.Visible Then livListe1.Visible = False
    End Sub
End Class
