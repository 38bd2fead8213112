' Windows form whose constructor runs the designer's InitializeComponent, which also holds default
' German texts as fields, and whose Dispose override releases the designer's component container
' before the base form.
Partial Public Class frmThrows
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Private sResourceTextYear As String = "Jahre"
    ''' <summary>
    ''' Each instance gets these German default strings from field initializers, which run before
    ''' the constructor body.
    ''' </summary>
    Private sResourceTextDogFemale As String = "Hündin"
    Private sResourceTextDogMale As String = "Rüde"
    Private sResourceTextCount1 As String = "Eintrag"
    Private sResourceTextCountMore As String = "Einträge"
    Private sResourceTextYes As String = "Ja"
    Private sResourceTextNo As String = "Nein"
    Private sResourceTextChangeDocumentname As String = "Geben Sie dem Dokument einen neuen Titel"
    Private sResourceTextPuppies As String = "Welpen"
    Private sResourceTextDeleteEntry As String = "Möchten Sie folgenden Eintrag (inkl. Dokumente) löschen"
    Private sResourceTextNewEntry As String = "<neuer Eintrag>"
    Private sResourceTextCreateHealthEntryFirst As String = "Bitte erstellen Sie zuerst einen Gesundheitswert."
    Private sResourceTextCreatePropertyEntryFirst As String = "Bite erstellen Sie zuerst eine Eigenschaft."

    Private sDocumentObjectType1 As String = "throws"

    ''' <summary>
    ''' InitializeComponent must run first so later initialization can use the designer-created
    ''' controls.
    ''' </summary>
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False, the call comes from finalization and managed components
            ' must not be touched; components stays Nothing if the designer created none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally block makes the base form dispose even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
