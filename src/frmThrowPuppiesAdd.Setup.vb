' Holds the form's constructor, which builds its designer controls, plus German display texts for
' yes/no, sex and empty entries and a small form size.
Imports System.Runtime.Remoting.Messaging

Partial Public Class frmThrowPuppiesAdd
    ' ## cmd-Execute-Befehle ######################################################


    ' ## Systemroutinen ###########################################################

    Public Sub New()
        InitializeComponent()
    End Sub


    ' ## Ressourcen ###############################################################

    Private sResourceTextNoEntry As String = "<kein Eintrag>"
    ''' <summary>
    ''' Lacking an As clause, these four fields are typed Object, not String, because type inference
    ''' does not apply to fields.
    ''' </summary>
    Private sResourceTextYes = "Ja"
    Private sResourceTextNo = "Nein"
    Private sResourceTextFemale = "Hündin"
    Private sResourceTextMale = "Rüde"
    Private iFormSizeSmall As Integer = 730
End Class
