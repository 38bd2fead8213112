' Partial form class that builds its controls in the constructor, releases designer components on
' disposal, and keeps fixed German display texts: placeholders for missing values, yes/no, dog sex
' words and abbreviations, and year and entry-count labels.
Partial Public Class frmDogInfo
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block lets the base form release its own resources even if disposing the
        ' component container throws.
        Try
            ' The container is released only on explicit disposal and only when it exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.

    Private sResourceTextNoLogin As Object = "<kein Login>"
    Private sResourceTextNoAdress As Object = "<keine Adresse>"
    Private sResourceTextNoEntry As Object = "<kein Eintrag>"
    Private sResourceTextDogFemaleShort As String = "H"
    Private sResourceTextDogMaleShort As String = "R"
    Private sResourceTextYes As Object = "Ja"
    Private sResourceTextNo As Object = "Nein"
    Private sResourceTextChangeDocumentname As Object = "Geben Sie dem Dokument einen neuen Titel"
    Private sResourceTextYear As String = "Jahre"
    Private sResourceTextDogFemale As String = "Hündin"
    Private sResourceTextDogMale As String = "Rüde"
    ''' <summary>
    ''' Singular entry label, with the plural form below.
    ''' </summary>
    Private sResourceTextCount1 As String = "Eintrag"
    Private sResourceTextCountMore As String = "Einträge"

    ''' <summary>
    ''' Type tag "dog" for document objects.
    ''' </summary>
    Private sDocumentObjectType1 As String = "dog"

End Class
