' Declares German text strings as per-instance fields, a constructor that builds the designer
' controls, and a Dispose override that frees the designer's component container before the base
' form is disposed.
Partial Public Class frmKennels
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Dim sResourceTextYear As String = "Jahre"
    Dim sResourceTextDogFemale As String = "Hündin"
    Dim sResourceTextDogMale As String = "Rüde"
    ''' <summary>
    ''' Single-letter short forms of the two sex labels above.
    ''' </summary>
    Dim sResourceTextDogFemaleShort As String = "H"
    Dim sResourceTextDogMaleShort As String = "R"
    ''' <summary>
    ''' Singular and plural word for an entry count.
    ''' </summary>
    Dim sResourceTextCount1 As String = "Eintrag"
    Dim sResourceTextCountMore As String = "Einträge"
    Dim sResourceTextYes As String = "Ja"
    Dim sResourceTextNo As String = "Nein"
    Dim sResourceTextChangeDocumentname As String = "Geben Sie dem Dokument einen neuen Titel"
    Dim sResourceTextDeleteEntry As String = "Möchten Sie folgenden Eintrag (inkl. Dokumente) löschen"
    Dim sResourceTextNewEntry As String = "<neuer Eintrag>"
    Dim sResourceTextCreateHealthEntryFirst As String = "Bitte erstellen Sie zuerst einen Gesundheitswert."
    Dim sResourceTextCreatePropertyEntryFirst As String = "Bite erstellen Sie zuerst eine Eigenschaft."

    Dim sDocumentObjectType1 As String = "kennel"

    ''' <summary>
    ''' InitializeComponent must run first so the designer-created controls exist before any other
    ''' code touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components may be Nothing, and disposing is False on the finalizer path, where
            ' managed objects must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Kept in Finally so the base form is disposed even if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
