''' <summary>
''' Class to manage breed controls.
''' </summary>
Partial Public Class frmBreedControls
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Private sResourceTextYear As String = "Jahre"
    ''' <summary>
    ''' Default German display texts for the form, each set from a literal when the form is
    ''' constructed.
    ''' </summary>
    Private sResourceTextDogFemale As String = "Hündin"
    Private sResourceTextDogMale As String = "Rüde"
    ''' <summary>
    ''' Singular and plural wording for an entry count are kept as separate fields.
    ''' </summary>
    Private sResourceTextCount1 As String = "Eintrag"
    Private sResourceTextCountMore As String = "Einträge"
    Private sResourceTextYes As String = "Ja"
    Private sResourceTextNo As String = "Nein"
    Private sResourceTextChangeDocumentname As String = "Geben Sie dem Dokument einen neuen Titel"
    Private sResourceTextDeleteEntry As String = "Möchten Sie folgenden Eintrag (inkl. Dokumente) löschen"
    Private sResourceTextNewEntry As String = "<neuer Eintrag>"
    Private sResourceTextCreateHealthEntryFirst As String = "Bitte erstellen Sie zuerst einen Gesundheitswert."
    Private sResourceTextCreatePropertyEntryFirst As String = "Bite erstellen Sie zuerst eine Eigenschaft."
    ''' <summary>
    ''' Four numbered status labels for a litter's progress: planned, mated, whelped, placed.
    ''' </summary>
    Private sResourceTextBreedThrowStatus1 As String = "Geplant"
    Private sResourceTextBreedThrowStatus2 As String = "Gedeckt"
    Private sResourceTextBreedThrowStatus3 As String = "Geworfen"
    Private sResourceTextBreedThrowStatus4 As String = "Platziert"
    ''' <summary>
    ''' Unlike the fields above, this holds an identifier rather than user-facing text.
    ''' </summary>
    Private sDocumentObjectType1 As String = "breedcontrol"

    ''' <summary>
    ''' Field initializers run before InitializeComponent, so these strings are already set when the
    ''' designer-created controls exist.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures the base form is disposed even if releasing the component
        ' container throws.
        Try
            ' Managed components are released only on explicit disposal, and components may be
            ' Nothing if the designer created none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
