' Sets up the form with German default display texts in private fields, creates the designer
' controls when it is constructed and releases the designer component container when it is
' disposed.
Partial Public Class frmPedigree
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fields start out as German strings, and each field has its own text.
    ''' </summary>
    Private sResourceTextYear As String = "Jahre"
    Private sResourceTextDogFemale As String = "Hündin"
    Private sResourceTextDogMale As String = "Rüde"
    Private sResourceTextDogFemaleShort As String = "H"
    Private sResourceTextDogMaleShort As String = "R"
    Private sResourceTextCount1 As String = "Eintrag"
    Private sResourceTextCountMore As String = "Einträge"
    Private sResourceTextYes As String = "Ja"
    Private sResourceTextNo As String = "Nein"
    Private sResourceAVK As String = "Ahnenverlust: "
    Private sResourceIZ As String = "Inzucht: "

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The component container is released only when disposing is true, not when called
            ' from a finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form is still disposed even if releasing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.

End Class
