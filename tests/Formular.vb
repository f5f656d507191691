' Windows Forms under Mono draws through libgdiplus, which takes one form at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shows the main window the way the program does and works it the way the user does: each key
''' goes to the control as a WM_CHAR message, so the form's KeyPress handlers filter it first,
''' leaving a field raises its LostFocus, and a click raises Click.
''' </summary>
Module Formular
    Private Const WM_CHAR As Integer = &H102

    Function Starten() As BrasaVex
        Dim Fehler As Exception = Nothing
        Dim Melden As Threading.ThreadExceptionEventHandler = Sub(s, e) Fehler = e.Exception
        Dim f As New BrasaVex()
        ' Without ben.ini the licence check refuses at the end of Load; Mono hands that to
        ' Application.ThreadException, and the tests begin behind it.
        AddHandler Application.ThreadException, Melden
        Try
            f.Show()
        Catch ex As IO.FileNotFoundException
            Fehler = ex
        Finally
            RemoveHandler Application.ThreadException, Melden
        End Try
        Assert.IsType(Of IO.FileNotFoundException)(Fehler)
        Return f
    End Function

    Private Sub Ausloesen(ByVal Feld As Control, ByVal Methode As String, ByVal Argument As Object)
        GetType(Control).GetMethod(Methode, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Feld, New Object() {Argument})
    End Sub

    Sub Tippen(ByVal Feld As Control, ByVal Text As String)
        For Each z As Char In Text
            Ausloesen(Feld, "WndProc", Message.Create(Feld.Handle, WM_CHAR, New IntPtr(AscW(z)), IntPtr.Zero))
        Next
    End Sub

    Sub Klicken(ByVal Feld As Control)
        Ausloesen(Feld, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Replaces what txtEingabe holds with each text in turn, pressing Enter after each.
    ''' </summary>
    Sub Eingeben(ByVal f As BrasaVex, ByVal ParamArray Texte() As String)
        For Each Text As String In Texte
            f.txtEingabe.Clear()
            Tippen(f.txtEingabe, Text & vbCr)
        Next
    End Sub

    ''' <summary>
    ''' Replaces what a field holds with the text and leaves the field.
    ''' </summary>
    Sub Eintragen(ByVal Feld As TextBox, ByVal Text As String)
        Feld.Clear()
        Tippen(Feld, Text)
        Verlassen(Feld)
    End Sub

    Sub Verlassen(ByVal Feld As Control)
        Ausloesen(Feld, "OnLostFocus", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' A case whose cooling gives 9.5 to 15.1 h (see AbkuehlungTests), entered in directed mode.
    ''' </summary>
    Sub KuehlfallEingeben(ByVal f As BrasaVex)
        Eingeben(f, "Case 7", "30", "15.12.2026", "10:30", "20", "20", "70", "70", "1", "1")
    End Sub

    ''' <summary>
    ''' Answers the next dialog, once it is shown, with the button of that caption; for a file
    ''' dialog the file name is typed first.
    ''' </summary>
    Sub Antworten(ByVal Knopf As String, Optional ByVal Dateiname As String = Nothing)
        Dim Uhr As New Timer With {.Interval = 200}
        AddHandler Uhr.Tick, Sub()
                                 For Each Fenster As Form In Application.OpenForms
                                     If Not Fenster.Modal Then Continue For
                                     Dim Knoepfe = Alle(Fenster).OfType(Of Button)().Where(Function(b) b.Text = Knopf)
                                     If Not Knoepfe.Any() Then Continue For
                                     Uhr.Stop()
                                     If Dateiname IsNot Nothing Then
                                         Alle(Fenster).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = Dateiname
                                     End If
                                     Knoepfe.First().PerformClick()
                                     Exit Sub
                                 Next
                             End Sub
        Uhr.Start()
    End Sub

    Private Function Alle(ByVal Feld As Control) As IEnumerable(Of Control)
        Return Feld.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Alle(c)))
    End Function
End Module
