Option Explicit On

Imports System.Drawing.Printing
Imports System.IO.Directory
Imports System.Windows.Forms.ListView
Imports Microsoft.VisualBasic.FileIO
Imports RichTextBoxPrintCtrl

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BrasaVex
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The controls declared below have no New, so they stay Nothing until something assigns them;
    ''' the constructor leaves that to InitializeComponent, so form code that touches a control must
    ''' run after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Form disposal run even when disposing the component container
        ' throws.
        Try
            ' The container is released only on an explicit Dispose, where disposing is True; it
            ' is skipped when the form never created a container and components is still Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach event handlers to these fields; assigning a new
    ''' control to one of them moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents frmDialogbox As System.Windows.Forms.GroupBox
    Friend WithEvents grbEingaben As System.Windows.Forms.GroupBox
    Friend WithEvents txtEingabe As System.Windows.Forms.TextBox
    Friend WithEvents lblEmpfehlung As System.Windows.Forms.Label
    Friend WithEvents lblLicense As System.Windows.Forms.Label
    ''' <summary>
    ''' shpSelbst, shpSichern and shpGefuehrt are GroupBox containers despite their prefix, so they
    ''' hold child controls rather than drawing a shape.
    ''' </summary>
    Friend WithEvents shpSelbst As System.Windows.Forms.GroupBox
    Friend WithEvents grbKriterien As System.Windows.Forms.GroupBox
    Friend WithEvents txtFaktor1 As System.Windows.Forms.TextBox
    Friend WithEvents txtGewicht1 As System.Windows.Forms.TextBox
    Friend WithEvents txtTumg1 As System.Windows.Forms.TextBox
    Friend WithEvents txtTrek As System.Windows.Forms.TextBox
    Friend WithEvents txtAtemp As System.Windows.Forms.TextBox
    Friend WithEvents shpSichern As System.Windows.Forms.GroupBox
    Friend WithEvents comSichern As System.Windows.Forms.Button
    Friend WithEvents grbFall As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' grbTime, grbDate and grbName are separate group boxes from grbZeit and grbFall, so code that
    ''' looks up a control must pick the right container.
    ''' </summary>
    Friend WithEvents grbZeit As System.Windows.Forms.GroupBox
    Friend WithEvents comDatum As System.Windows.Forms.Button
    Friend WithEvents comZeit As System.Windows.Forms.Button
    Friend WithEvents grbTime As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' lblZeit, lblDatum and lblFall are declared as TextBox, not Label, so code using them must
    ''' rely on TextBox members and the user may be able to edit them.
    ''' </summary>
    Friend WithEvents lblZeit As System.Windows.Forms.TextBox
    Friend WithEvents grbDate As System.Windows.Forms.GroupBox
    Friend WithEvents lblDatum As System.Windows.Forms.TextBox
    Friend WithEvents grbName As System.Windows.Forms.GroupBox
    Friend WithEvents lblFall As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The numbered Faktor, Gewicht and Tumg text boxes are separate controls rather than a control
    ''' array, so each one is read by name.
    ''' </summary>
    Friend WithEvents txtFaktor2 As System.Windows.Forms.TextBox
    Friend WithEvents txtGewicht2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTumg2 As System.Windows.Forms.TextBox
    Friend WithEvents txtFaktor57 As System.Windows.Forms.TextBox
    Friend WithEvents txtFaktor46 As System.Windows.Forms.TextBox
    Friend WithEvents lblGewicht As System.Windows.Forms.Label
    Friend WithEvents lblFaktor As System.Windows.Forms.Label
    Friend WithEvents lblTumg As System.Windows.Forms.Label
    Friend WithEvents lblTrek As System.Windows.Forms.Label
    Friend WithEvents lblAtemp As System.Windows.Forms.Label
    ''' <summary>
    ''' All of these inputs are TextBoxes, so their values arrive as strings and must be converted
    ''' before being used as numbers.
    ''' </summary>
    Friend WithEvents txtLivorU As System.Windows.Forms.TextBox
    Friend WithEvents txtRigorW As System.Windows.Forms.TextBox
    Friend WithEvents txtLivorV As System.Windows.Forms.TextBox
    Friend WithEvents txtImw As System.Windows.Forms.TextBox
    Friend WithEvents txtZsako As System.Windows.Forms.TextBox
    Friend WithEvents txtAch As System.Windows.Forms.TextBox
    Friend WithEvents txtTropi As System.Windows.Forms.TextBox
    Friend WithEvents txtAtropin As System.Windows.Forms.TextBox
    Friend WithEvents txtElekM As System.Windows.Forms.TextBox
    Friend WithEvents txtElekA As System.Windows.Forms.TextBox
    Friend WithEvents txtLivorK As System.Windows.Forms.TextBox
    Friend WithEvents txtLivorM As System.Windows.Forms.TextBox
    Friend WithEvents txtLivorD As System.Windows.Forms.TextBox

#Region "Felder"

    Public atemp As Single    'Variablendefinition
    Public trek As Single
    ''' <summary>
    ''' In VB.NET this line gives both min and max the type Single, not just max.
    ''' </summary>
    Public min, max As Single
    Public Version As String
    Public fallsave As String
    Public fall As String
    Public datum As String
    Public uhrzeit As String
    ''' <summary>
    ''' These Integer fields start at 0 until assigned.
    ''' </summary>
    Public Programmstelle As Integer
    Public pict As Integer
    Public pictst As Integer
    Public picotst As Integer
    Public picatst As Integer
    ''' <summary>
    ''' VB array bounds are upper indices, so kriterium holds 18 by 7 strings, indexed 0 to 17 and 0
    ''' to 6, for 126 entries in all.
    ''' </summary>
    Private kriterium(17, 6) As String
    ''' <summary>
    ''' tumg and gewicht each hold four values, indexed 0 to 3, and faktor holds eight, indexed 0 to
    ''' 7; all start at 0.
    ''' </summary>
    Private tumg(3) As Single
    Private gewicht(3) As Single
    Private faktor(7) As Single
    Private SchalterPfad As Single
    Private zahl As Integer
    Private yy As Integer
    ''' <summary>
    ''' These public strings start as Nothing until something assigns them.
    ''' </summary>
    Public liznem As String
    Public Pfad As String
    ''' <summary>
    ''' livListe has no New, so it is Nothing until a ListView is assigned to it.
    ''' </summary>
    Private livListe As ListView

#End Region

End Class
