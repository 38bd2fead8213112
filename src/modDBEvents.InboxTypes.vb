Partial Module modDBEvents

    ''' <summary>
    ''' Display name of an inbox type code: the control forms get their localised names, any other
    ''' code (e.g. Dog2Indexer) is shown as it is.
    ''' </summary>
    Public Function GetInboxTypeCode(ByVal sTypeCode As String) As String
        Select Case sTypeCode
            Case "littercontrol"
                Return sGlobalResourceTextBreedLitterControl
            Case "puppycontrol"
                Return sGlobalResourceTextBreedPuppyControl
            Case "kennelcontrol"
                Return sGlobalResourceTextBreedKennelControl
            Case Else
                Return sTypeCode
        End Select
    End Function

End Module
