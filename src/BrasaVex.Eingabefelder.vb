' Filters keystrokes in the form's input text boxes and, when a box loses focus, passes its text
' to a matching E-numbered routine. The numeric boxes come in pairs (tumg, gewicht, faktor). Their
' LostFocus handlers write the returned string back, run an ordering routine once both values of
' the pair are set, and then call zeit. The gewicht and faktor handlers check each other's pair,
' so Faktorkorrektur runs once all four values are positive, whichever box is left last. The
' one-letter boxes accept only Y, N, * or backspace, and GotFocus handlers hide livListe1 and may
' show a help picture in Picture1, recording which one in pict.
Partial Public Class BrasaVex
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Keeps only digits, backspace, one leading minus and a single decimal separator. Any other
	''' key is swallowed by setting e.Handled, so the character never reaches the box.
	''' </summary>
	Private Sub txtTumg1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTumg1.KeyPress
		Dim h As Integer
		' Asc gives the character code: 48 to 57 are the digits 0 to 9, 8 is backspace, 45 is
		' minus, 44 is comma and 46 is period.
		Dim Keyascii As Integer = Asc(e.KeyChar)
		Select Case Keyascii
			' Empty Case branches let the key through unchanged, because e.Handled stays False.
			Case 48 To 57
			Case 8
			Case 45
				' A minus is accepted only while the box is empty, so "-5" can be typed but "5-"
				' cannot.
				If Len(txtTumg1.Text) <> 0 Then e.Handled = True
			Case 44, 46
				' Either separator counts for both. If the text already holds "." or ",", a
				' further one of either kind is rejected, so "3,5" also blocks a later ".".
				For h = 1 To Len(txtTumg1.Text)
					Select Case Mid(txtTumg1.Text, h, 1)
						Case "."
							e.Handled = True
						Case ","
							e.Handled = True
					End Select
				Next h
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Runs the text through E04Tumg with slot 1 and shows the returned string. TumgOrd runs only
	''' when neither tumg(1) nor tumg(2) equals 99, while zeit is called in every case.
	''' </summary>
	Private Sub txtTumg1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTumg1.LostFocus
		Dim Eingabe As String = txtTumg1.Text
		Eingabe = E04Tumg(1, Eingabe)
		txtTumg1.Text = Eingabe
		' TumgOrd needs both values of the pair, so it waits until neither slot holds 99; the box
		' that completes the pair triggers it.
		If tumg(1) <> 99 And tumg(2) <> 99 Then
			TumgOrd()
		End If
		zeit()
	End Sub
	''' <summary>
	''' Hides livListe1 if it is open and replaces the text with the result of LeerWeg before
	''' editing starts.
	''' </summary>
	Private Sub txtTumg2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTumg2.GotFocus
		If livListe1.Visible = True Then livListe1.Visible = False
		txtTumg2.Text = LeerWeg(txtTumg2.Text)
	End Sub
	''' <summary>
	''' Same filter as txtTumg1_KeyPress, applied to the second box.
	''' </summary>
	Private Sub txtTumg2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTumg2.KeyPress
		Dim h As Integer
		Dim Keyascii As Integer = Asc(e.KeyChar)
		Select Case Keyascii
			Case 48 To 57
			Case 8
			Case 45
				If Len(txtTumg2.Text) <> 0 Then e.Handled = True
			Case 44, 46
				For h = 1 To Len(txtTumg2.Text)
					Select Case Mid(txtTumg2.Text, h, 1)
						Case "."
							e.Handled = True
						Case ","
							e.Handled = True
					End Select
				Next h
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Mirror of txtTumg1_LostFocus using slot 2, so leaving either box can trigger TumgOrd once
	''' both slots differ from 99.
	''' </summary>
	Private Sub txtTumg2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTumg2.LostFocus
		Dim Eingabe As String = txtTumg2.Text
		Eingabe = E04Tumg(2, Eingabe)
		txtTumg2.Text = Eingabe
		If tumg(1) <> 99 And tumg(2) <> 99 Then
			TumgOrd()
		End If
		zeit()
	End Sub
	''' <summary>
	''' Same GotFocus steps as txtTumg2: hide the list and pass the text through LeerWeg.
	''' </summary>
	Private Sub txtGewicht1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGewicht1.GotFocus
		If livListe1.Visible = True Then livListe1.Visible = False
		txtGewicht1.Text = LeerWeg(txtGewicht1.Text)
	End Sub
	''' <summary>
	''' Like the tumg filter, but with no minus case. Code 45 falls into Case Else, so a negative
	''' weight cannot be typed.
	''' </summary>
	Private Sub txtGewicht1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGewicht1.KeyPress
		Dim h As Integer
		Dim Keyascii As Integer = Asc(e.KeyChar)
		Select Case Keyascii
			Case 48 To 57
			Case 8
			' Only one separator is allowed: a comma or period is rejected once either is already
			' present.
			Case 44, 46
				For h = 1 To Len(txtGewicht1.Text)
					Select Case Mid(txtGewicht1.Text, h, 1)
						Case "."
							e.Handled = True
						Case ","
							e.Handled = True
					End Select
				Next h
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Processes the text for slot 1 with E06Gewicht. GewichtOrd runs only once both weights are
	''' positive, and Faktorkorrektur additionally needs both factors, in slots 4 and 5, to be
	''' positive.
	''' </summary>
	Private Sub txtGewicht1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGewicht1.LostFocus
		Dim Eingabe As String = txtGewicht1.Text
		Eingabe = E06Gewicht(1, Eingabe)
		txtGewicht1.Text = Eingabe
		If gewicht(1) > 0 And gewicht(2) > 0 Then
			GewichtOrd()
			' Example: both factors are already positive and weight 2 was set earlier, so leaving
			' this box with a positive weight runs GewichtOrd and then Faktorkorrektur. If a
			' factor is still 0, only GewichtOrd runs, and the correction is left to the factor
			' handlers.
			If faktor(4) > 0 And faktor(5) > 0 Then Faktorkorrektur()
		End If
		zeit()
	End Sub

	Private Sub txtGewicht2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGewicht2.GotFocus
		If livListe1.Visible = True Then livListe1.Visible = False
		txtGewicht2.Text = LeerWeg(txtGewicht2.Text)
	End Sub
	''' <summary>
	''' Same filter as txtGewicht1_KeyPress: digits, backspace and one separator only.
	''' </summary>
	Private Sub txtGewicht2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGewicht2.KeyPress
		Dim h As Integer
		Dim Keyascii As Integer = Asc(e.KeyChar)
		Select Case Keyascii
			Case 48 To 57
			Case 8
			Case 44, 46
				For h = 1 To Len(txtGewicht2.Text)
					Select Case Mid(txtGewicht2.Text, h, 1)
						Case "."
							e.Handled = True
						Case ","
							e.Handled = True
					End Select
				Next h
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Mirror of txtGewicht1_LostFocus for slot 2, with the same two-stage check before GewichtOrd
	''' and Faktorkorrektur.
	''' </summary>
	Private Sub txtGewicht2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGewicht2.LostFocus
		Dim Eingabe As String = txtGewicht2.Text
		Eingabe = E06Gewicht(2, Eingabe)
		txtGewicht2.Text = Eingabe
		If gewicht(1) > 0 And gewicht(2) > 0 Then
			GewichtOrd()
			If faktor(4) > 0 And faktor(5) > 0 Then Faktorkorrektur()
		End If
		zeit()
	End Sub
	''' <summary>
	''' Besides the usual GotFocus steps, shows the c2 resource in Picture1 and sets pict to 3.
	''' txtFaktor1_LostFocus hides the picture again.
	''' </summary>
	Private Sub txtFaktor1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFaktor1.GotFocus
		If livListe1.Visible = True Then livListe1.Visible = False
		txtFaktor1.Text = LeerWeg(txtFaktor1.Text)
		Picture1.Image = My.Resources.c2
		Picture1.Visible = True
		pict = 3
	End Sub

	''' <summary>
	''' Same filter as the weight boxes: no minus, and at most one separator.
	''' </summary>
	Private Sub txtFaktor1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFaktor1.KeyPress
		Dim h As Integer
		Dim Keyascii As Integer = Asc(e.KeyChar)
		Select Case Keyascii
			Case 48 To 57
			Case 8
			Case 44, 46
				For h = 1 To Len(txtFaktor1.Text)
					Select Case Mid(txtFaktor1.Text, h, 1)
						Case "."
							e.Handled = True
						Case ","
							e.Handled = True
					End Select
				Next h
			Case Else
				e.Handled = True
		End Select
	End Sub
	''' <summary>
	''' Hides the picture first, then processes the text with E08Faktor. The factor slots are 4 and
	''' 5, not 1 and 2.
	''' </summary>
	Private Sub txtFaktor1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFaktor1.LostFocus
		Picture1.Visible = False
		Dim Eingabe As String = txtFaktor1.Text
		Eingabe = E08Faktor(4, Eingabe)
		txtFaktor1.Text = Eingabe
		' FaktorOrd needs both factors to be positive. Faktorkorrektur also needs both weights,
		' mirroring the weight handlers so the correction runs whichever pair is completed last.
		If faktor(4) > 0 And faktor(5) > 0 Then
			FaktorOrd()
			If gewicht(1) > 0 And gewicht(2) > 0 Then Faktorkorrektur()
		End If
		zeit()
	End Sub

	''' <summary>
	''' Same steps as txtFaktor1_GotFocus, including the c2 picture and pict value 3.
	''' </summary>
	Private Sub txtFaktor2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFaktor2.GotFocus
		If livListe1.Visible = True Then livListe1.Visible = False
		txtFaktor2.Text = LeerWeg(txtFaktor2.Text)
		Picture1.Image = My.Resources.c2
		Picture1.Visible = True
		pict = 3
	End Sub
	''' <summary>
	''' Same numeric filter as txtFaktor1_KeyPress.
	''' </summary>
	Private Sub txtFaktor2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFaktor2.KeyPress
		Dim h As Integer
		Dim Keyascii As Integer = Asc(e.KeyChar)
		Select Case Keyascii
			Case 48 To 57
			Case 8
			Case 44, 46
				For h = 1 To Len(txtFaktor2.Text)
					Select Case Mid(txtFaktor2.Text, h, 1)
						Case "."
							e.Handled = True
						Case ","
							e.Handled = True
					End Select
				Next h
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Mirror of txtFaktor1_LostFocus using slot 5.
	''' </summary>
	Private Sub txtFaktor2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFaktor2.LostFocus
		Picture1.Visible = False
		Dim Eingabe As String = txtFaktor2.Text
		Eingabe = E08Faktor(5, Eingabe)
		txtFaktor2.Text = Eingabe
		If faktor(4) > 0 And faktor(5) > 0 Then
			FaktorOrd()
			If gewicht(1) > 0 And gewicht(2) > 0 Then Faktorkorrektur()
		End If
		zeit()
	End Sub
	''' <summary>
	''' Only hides livListe1; unlike the numeric boxes, the text is not passed through LeerWeg.
	''' </summary>
	Private Sub txtRigorB_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRigorB.GotFocus
		If livListe1.Visible = True Then livListe1.Visible = False
	End Sub

	''' <summary>
	''' Accepts upper-case N (78) and Y (89), the asterisk (42) and backspace (8) as typed.
	''' Lower-case y (121) and n (110) replace the whole box contents with the upper-case letter,
	''' without marking the key handled. Every other key is rejected.
	''' </summary>
	Private Sub txtRigorB_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRigorB.KeyPress
		Dim Keyascii As Integer = Asc(e.KeyChar)
		Select Case Keyascii
			Case 78
			Case 89
			Case 42, 8
			Case 121
				txtRigorB.Text = "Y"
			Case 110
				txtRigorB.Text = "N"
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Hands the raw text to E10RigorB. Nothing is written back and no ordering or zeit call
	''' follows, unlike the numeric boxes.
	''' </summary>
	Private Sub txtRigorB_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRigorB.LostFocus
		Dim Eingabe As String = txtRigorB.Text
		E10RigorB(Eingabe)
	End Sub
	''' <summary>
	''' Only hides livListe1, as the other one-letter boxes do.
	''' </summary>
	Private Sub txtRigorM_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRigorM.GotFocus
		If livListe1.Visible = True Then livListe1.Visible = False
	End Sub

	Private Sub txtRigorM_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRigorM.KeyPress
		Dim Keyascii As Integer = Asc(e.KeyChar)
		Select Case Keyascii
			Case 78
			Case 89
			Case 42, 8
			Case 121
				txtRigorM.Text = "Y"
			Case 110
				txtRigorM.Text = "N"
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Passes the text unchanged to E11RigorM; nothing is written back.
	''' </summary>
	Private Sub txtRigorM_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRigorM.LostFocus
		Dim Eingabe As String = txtRigorM.Text
		E11RigorM(Eingabe)
	End Sub
	Private Sub txtLivorB_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLivorB.GotFocus
		If livListe1.Visible = True Then livListe1.Visible = False
	End Sub

	Private Sub txtLivorB_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLivorB.KeyPress
		Dim Keyascii As Integer = Asc(e.KeyChar)
		Select Case Keyascii
			Case 78
			Case 89
			Case 42, 8
			Case 121
				txtLivorB.Text = "Y"
			Case 110
				txtLivorB.Text = "N"
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Passes the text unchanged to E12LivorB.
	''' </summary>
	Private Sub txtLivorB_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLivorB.LostFocus
		Dim Eingabe As String = txtLivorB.Text
		E12LivorB(Eingabe)
	End Sub
	Private Sub txtLivorD_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLivorD.GotFocus
		If livListe1.Visible = True Then livListe1.Visible = False
	End Sub

	Private Sub txtLivorD_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLivorD.KeyPress
		Dim Keyascii As Integer = Asc(e.KeyChar)
		Select Case Keyascii
			Case 78
			Case 89
			Case 42, 8
			Case 121
				txtLivorD.Text = "Y"
			Case 110
				txtLivorD.Text = "N"
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Passes the text unchanged to E13LivorD.
	''' </summary>
	Private Sub txtLivorD_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLivorD.LostFocus
		Dim Eingabe As String = txtLivorD.Text
		E13LivorD(Eingabe)
	End Sub
	Private Sub txtLivorM_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLivorM.GotFocus
		If livListe1.Visible = True Then livListe1.Visible = False
	End Sub

	Private Sub txtLivorM_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLivorM.KeyPress
		Dim Keyascii As Integer = Asc(e.KeyChar)
		Select Case Keyascii
			Case 78
			Case 89
			Case 42, 8
			Case 121
				txtLivorM.Text = "Y"
			Case 110
				txtLivorM.Text = "N"
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Passes the text unchanged to E14LivorM.
	''' </summary>
	Private Sub txtLivorm_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLivorM.LostFocus
		Dim Eingabe As String = txtLivorM.Text
		E14LivorM(Eingabe)
	End Sub
	Private Sub txtLivorK_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLivorK.GotFocus
		If livListe1.Visible = True Then livListe1.Visible = False
	End Sub

	Private Sub txtLivork_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLivorK.KeyPress
		Dim Keyascii As Integer = Asc(e.KeyChar)
		Select Case Keyascii
			Case 78
			Case 89
			Case 42, 8
			Case 121
				txtLivorK.Text = "Y"
			Case 110
				txtLivorK.Text = "N"
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Passes the text unchanged to E15LivorK.
	''' </summary>
	Private Sub txtLivork_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLivorK.LostFocus
		Dim Eingabe As String = txtLivorK.Text
		E15LivorK(Eingabe)
	End Sub
	''' <summary>
	''' Shows the e2 resource in Picture1 and sets pict to 2 while this box has focus.
	''' </summary>
	Private Sub txtElekA_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtElekA.GotFocus
		If livListe1.Visible = True Then livListe1.Visible = False
		Picture1.Image = My.Resources.e2
		Picture1.Visible = True
		pict = 2
	End Sub

	''' <summary>
	''' Accepts the digits 0 to 6 (codes 48 to 54), upper-case N and Y, the asterisk and backspace.
	''' Unlike the Y/N boxes, lower-case y and n are not converted and are rejected, as are the
	''' digits 7 to 9.
	''' </summary>
	Private Sub txtElekA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtElekA.KeyPress
		Dim Keyascii As Integer = Asc(e.KeyChar)
		Select Case Keyascii
			Case 48 To 54
			Case 78
			Case 89
			Case 42, 8
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' The picture is hidden after E16ElektrikA runs, whereas the factor boxes hide it before
	''' processing.
	''' </summary>
	Private Sub txtElekA_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtElekA.LostFocus
		Dim Eingabe As String = txtElekA.Text
		E16ElektrikA(Eingabe)
		Picture1.Visible = False
	End Sub
	Private Sub txtElekM_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtElekM.GotFocus
		If livListe1.Visible = True Then livListe1.Visible = False
	End Sub

	Private Sub txtElekM_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtElekM.KeyPress
		Dim Keyascii As Integer = Asc(e.KeyChar)
		Select Case Keyascii
			Case 78
			Case 89
			Case 42, 8
			Case 121
				txtElekM.Text = "Y"
			Case 110
				txtElekM.Text = "N"
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Passes the text unchanged to E17ElektrikM.
	''' </summary>
	Private Sub txtElekM_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtElekM.LostFocus
		Dim Eingabe As String = txtElekM.Text
		E17ElektrikM(Eingabe)
	End Sub
	Private Sub txtAtropin_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAtropin.GotFocus
		If livListe1.Visible = True Then livListe1.Visible = False
	End Sub

	Private Sub txtAtropin_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAtropin.KeyPress
		Dim Keyascii As Integer = Asc(e.KeyChar)
		Select Case Keyascii
			Case 78
			Case 89
			Case 42, 8
			Case 121
				txtAtropin.Text = "Y"
			Case 110
				txtAtropin.Text = "N"
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Passes the text unchanged to E18Atropin.
	''' </summary>
	Private Sub txtAtropin_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAtropin.LostFocus
		Dim Eingabe As String = txtAtropin.Text
		E18Atropin(Eingabe)
	End Sub
	Private Sub txtTropi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTropi.GotFocus
		If livListe1.Visible = True Then livListe1.Visible = False
	End Sub

	Private Sub txtTropi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTropi.KeyPress
		Dim Keyascii As Integer = Asc(e.KeyChar)
		Select Case Keyascii
			Case 78
			Case 89
			Case 42, 8
			Case 121
				txtTropi.Text = "Y"
			Case 110
				txtTropi.Text = "N"
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Passes the text unchanged to E19Tropi.
	''' </summary>
	Private Sub txtTropi_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTropi.LostFocus
		Dim Eingabe As String = txtTropi.Text
		E19Tropi(Eingabe)
	End Sub
	Private Sub txtAch_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAch.GotFocus
		If livListe1.Visible = True Then livListe1.Visible = False
	End Sub

	Private Sub txtAch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAch.KeyPress
		Dim Keyascii As Integer = Asc(e.KeyChar)
		Select Case Keyascii
			Case 78
			Case 89
			Case 42, 8
			Case 121
				txtAch.Text = "Y"
			Case 110
				txtAch.Text = "N"
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Passes the text unchanged to E20Ach.
	''' </summary>
	Private Sub txtAch_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAch.LostFocus
		Dim Eingabe As String = txtAch.Text
		E20Ach(Eingabe)
	End Sub
	Private Sub txtZsako_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZsako.GotFocus
		If livListe1.Visible = True Then livListe1.Visible = False
	End Sub

	Private Sub txtZsako_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtZsako.KeyPress
		Dim Keyascii As Integer = Asc(e.KeyChar)
		Select Case Keyascii
			Case 78
			Case 89
			Case 42, 8
			Case 121
				txtZsako.Text = "Y"
			Case 110
				txtZsako.Text = "N"
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Passes the text unchanged to E21Zsako.
	''' </summary>
	Private Sub txtZsako_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZsako.LostFocus
		Dim Eingabe As String = txtZsako.Text
		E21Zsako(Eingabe)
	End Sub
	Private Sub txtImw_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImw.GotFocus
		If livListe1.Visible = True Then livListe1.Visible = False
	End Sub

	Private Sub txtImw_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtImw.KeyPress
		Dim Keyascii As Integer = Asc(e.KeyChar)
		Select Case Keyascii
			Case 78
			Case 89
			Case 42, 8
			Case 121
				txtImw.Text = "Y"
			Case 110
				txtImw.Text = "N"
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Passes the text unchanged to E22Imw.
	''' </summary>
	Private Sub txtImw_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImw.LostFocus
		Dim Eingabe As String = txtImw.Text
		E22Imw(Eingabe)
	End Sub
	Private Sub txtLivorV_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLivorV.GotFocus
		If livListe1.Visible = True Then livListe1.Visible = False
	End Sub

	Private Sub txtLivorV_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLivorV.KeyPress
		Dim Keyascii As Integer = Asc(e.KeyChar)
		Select Case Keyascii
			Case 78
			Case 89
			Case 42, 8
			Case 121
				txtLivorV.Text = "Y"
			Case 110
				txtLivorV.Text = "N"
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Passes the text unchanged to E23LivorV.
	''' </summary>
	Private Sub txtLivorV_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLivorV.LostFocus
		Dim Eingabe As String = txtLivorV.Text
		E23LivorV(Eingabe)
	End Sub
	Private Sub txtRigorW_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRigorW.GotFocus
		If livListe1.Visible = True Then livListe1.Visible = False
	End Sub

	Private Sub txtRigorW_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRigorW.KeyPress
		Dim Keyascii As Integer = Asc(e.KeyChar)
		Select Case Keyascii
			Case 78
			Case 89
			Case 42, 8
			Case 121
				txtRigorW.Text = "Y"
			Case 110
				txtRigorW.Text = "N"
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Passes the text unchanged to E24RigorW.
	''' </summary>
	Private Sub txtRigorW_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRigorW.LostFocus
		Dim Eingabe As String = txtRigorW.Text
		E24RigorW(Eingabe)
	End Sub
	Private Sub txtLivorU_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLivorU.GotFocus
		If livListe1.Visible = True Then livListe1.Visible = False
	End Sub

	Private Sub txtLivorU_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLivorU.KeyPress
		Dim Keyascii As Integer = Asc(e.KeyChar)
		Select Case Keyascii
			Case 78
			Case 89
			Case 42, 8
			Case 121
				txtLivorU.Text = "Y"
			Case 110
				txtLivorU.Text = "N"
			Case Else
				e.Handled = True
		End Select
	End Sub

	''' <summary>
	''' Passes the text unchanged to E25LivorU.
	''' </summary>
	Private Sub txtLivorU_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLivorU.LostFocus
		Dim Eingabe As String = txtLivorU.Text
		E25LivorU(Eingabe)
	End Sub
	''' <summary>
	''' Sets the maximum length of txtEingabe from the current Programmstelle. Values not listed,
	''' such as 5 or anything above 25, leave MaxLength as the previous step set it.
	''' </summary>
	Private Sub txtEingabe_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEingabe.GotFocus
		If livListe1.Visible = True Then livListe1.Visible = False
		Select Case Programmstelle
			Case 0
				txtEingabe.MaxLength = 37
			Case 1
				txtEingabe.MaxLength = 5
			Case 2
				txtEingabe.MaxLength = 10
			Case 3
				txtEingabe.MaxLength = 8
			Case 4
				txtEingabe.MaxLength = 5
			Case 6, 7
				txtEingabe.MaxLength = 6
			' For steps 8 and 9, the same c2 picture and pict value 3 are used as by the factor
			' boxes.
			Case 8, 9
				txtEingabe.MaxLength = 4
				Picture1.Image = My.Resources.c2
				Picture1.Visible = True
				pict = 3
			' Steps 10 to 15 and 17 to 25 take a single character.
			Case 10 To 15, 17 To 25
				txtEingabe.MaxLength = 1
			' Step 16 also takes one character, and additionally shows the e2 picture with pict 2,
			' as txtElekA_GotFocus does.
			Case 16
				txtEingabe.MaxLength = 1
				Picture1.Image = My.Resources.e2
				Picture1.Visible = True
				pict = 2
		End Select
	End Sub
End Class
