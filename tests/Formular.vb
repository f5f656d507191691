Imports System.Reflection

''' <summary>
''' Shows the main window the way the program does and types into it the way the user does: each
''' key goes to the control as a WM_CHAR message, so the form's KeyPress handlers filter it first.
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

    Sub Tippen(ByVal Feld As Control, ByVal Text As String)
        Dim WndProc As MethodInfo = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each z As Char In Text
            Dim m As Message = Message.Create(Feld.Handle, WM_CHAR, New IntPtr(AscW(z)), IntPtr.Zero)
            WndProc.Invoke(Feld, New Object() {m})
        Next
    End Sub

    ''' <summary>
    ''' Types the text into txtEingabe and presses Enter.
    ''' </summary>
    Sub Eingeben(ByVal f As BrasaVex, ByVal Text As String)
        Tippen(f.txtEingabe, Text & vbCr)
    End Sub
End Module
