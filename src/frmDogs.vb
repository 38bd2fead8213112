' Partial form class holding German default texts for its UI and handling its own setup and
' disposal; the constructor must run InitializeComponent before any of the form's controls exist.
Imports System.IO.Path
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms
Imports System.Deployment.Application
Imports C1.Win.Preview
Imports System.Drawing.Printing

Partial Public Class frmDogs
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Private sResourceTextYear As String = "Jahre"
    Private sResourceTextDogFemale As String = "Hündin"
    Private sResourceTextDogMale As String = "Rüde"
    Private sResourceTextDogFemaleShort As String = "H"
    Private sResourceTextDogMaleShort As String = "R"
    ''' <summary>
    ''' Singular and plural wording for an entry count, so one entry and several entries each read
    ''' correctly.
    ''' </summary>
    Private sResourceTextCount1 As String = "Eintrag"
    Private sResourceTextCountMore As String = "Einträge"
    Private sResourceTextYes As String = "Ja"
    Private sResourceTextNo As String = "Nein"
    Private sResourceTextChangeDocumentname As String = "Geben Sie dem Dokument einen neuen Titel"
    Private sResourceTextDeleteEntry As String = "Möchten Sie folgenden Eintrag (inkl. Dokumente) löschen?"
    Private sResourceTextNewEntry As String = "<neuer Eintrag>"
    Private sDocumentObjectType1 As String = "dog"

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are freed only on an explicit Dispose call, and only if the designer
            ' created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is disposed even when freeing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
