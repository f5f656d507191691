' Handles program shutdown, saving and the notes panel for the form. Closing the window is always
' cancelled and routed through Ende, which asks about saving and ends the process on Yes or No,
' while Cancel leaves the form open. Menu items call prgSpeichern to save. The notes box toggles,
' hiding livListe1 first.
Imports System.Runtime.InteropServices
Partial Public Class BrasaVex
    Inherits System.Windows.Forms.Form

    Private Sub lblFall_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFall.TextChanged
        ' Any change to lblFall's text hides the list.
        If livListe1.Visible = True _
            Then livListe1.Visible = False
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        prgSpeichern()
    End Sub

    Private Sub BrasaVex_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Ende()
        ' Cancelling here means the form only ends through the End statements in Ende.
        e.Cancel = True
    End Sub

    Public Sub Ende()
        Dim Meldung As String = "Do you want to save new entries?"
        Dim MyTitel As String = "Program end"
        Dim Answer As MsgBoxResult
        Dim Style As MsgBoxStyle
        ' DefaultButton2 makes No the default, so pressing Enter quits without saving.
        Style = MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2
        Answer = MsgBox(Meldung, Style, MyTitel)

        Select Case Answer
            Case MsgBoxResult.Yes
                ' Saving must finish before End, because End stops the process at once.
                prgSpeichern()
                End
            Case MsgBoxResult.No
                End
            ' Cancel does nothing, so the form stays open, since the closing event was already
            ' cancelled.
            Case MsgBoxResult.Cancel
            Case MsgBoxResult.Abort
            Case MsgBoxResult.Retry
            Case MsgBoxResult.Ignore
        End Select
    End Sub

    Private Sub NotesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotesToolStripMenuItem.Click
        If livListe1.Visible = True _
            Then livListe1.Visible = False

        If rtfNotes.Visible = True Then
            rtfNotes.Visible = False
        Else
            rtfNotes.Visible = True
            rtfNotes.Focus()
        End If
    End Sub
    Private Sub rtfNotes_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtfNotes.LostFocus
        ' Clicking anywhere else hides the notes again.
        rtfNotes.Visible = False
    End Sub

#Region "timer2"
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        End
    End Sub
#End Region


#Region "timer3"
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' Disabling first makes the image change happen only once each time the timer is enabled.
        Timer3.Enabled = False
        Picture1.Image = My.Resources.e2
    End Sub
#End Region

    Private Sub ExportDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub SavesAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavesAsToolStripMenuItem.Click
        prgSpeichern()
    End Sub

End Class
