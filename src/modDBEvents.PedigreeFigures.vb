Partial Module modDBEvents

#Region "Pedigree list and figures"

    ''' <summary>
    ''' The ancestors of sDogID in heap order: slot 1 is the father, slot 2 the mother, and the
    ''' parents of slot k sit at 2k+1 (father) and 2k+2 (mother), so 62 slots hold five generations.
    ''' Slot 0 holds the dog itself. Returns {names(0..iMax), ids(0..iMax)}; an unknown ancestor is
    ''' "" in both arrays, never Nothing.
    ''' </summary>
    Public Function GetDogPedigreeAsList(ByVal sDogID As String, ByVal iMax As Integer) As Object
        Dim aNames(iMax) As String
        Dim aIDs(iMax) As String
        Dim i As Integer

        aIDs(0) = If(sDogID, "")
        aNames(0) = GetDogName(aIDs(0), "").ToString
        For i = 1 To iMax
            aIDs(i) = ""
            aNames(i) = ""
            ' The child of slot i is slot (i - 1) \ 2, which is the dog itself for slots 1 and 2.
            Dim sChildID As String = aIDs((i - 1) \ 2)
            If sChildID <> "" And sChildID <> "0" Then
                aIDs(i) = GetDogParentID(sChildID, If(i Mod 2 = 1, "f", "m"))
            End If
            If aIDs(i) <> "" And aIDs(i) <> "0" Then
                aNames(i) = GetDogName(aIDs(i), "").ToString
            End If
        Next

        Return New Object() {aNames, aIDs}
    End Function

    ''' <summary>
    ''' Ancestor loss over slots 1..iMax of a pedigree list: the share of the known ancestors that
    ''' repeat an ancestor already counted, (1 - distinct / known) * 100, as "16.7 %". Empty and "0"
    ''' slots are not counted.
    ''' </summary>
    Public Function CalcAVKbyDogListAsPercent(ByVal aIDs() As String, ByVal iMax As Integer) As String
        Dim lKnown As New List(Of String)
        For i As Integer = 1 To iMax
            If aIDs(i) <> "" And aIDs(i) <> "0" Then lKnown.Add(aIDs(i))
        Next
        Return Format(If(lKnown.Count = 0, 0, (1 - lKnown.Distinct.Count / lKnown.Count) * 100), "0.0") & " %"
    End Function

    ''' <summary>
    ''' Inbreeding coefficient (Wright) over slots 1..iMax of a pedigree list, as "12.50 %": for each
    ''' ancestor found both on the father's side (slot p) and on the mother's side (slot q), add
    ''' (1/2)^(n1 + n2 + 1), n1 and n2 being the generations from father and mother to it, when the
    ''' two paths meet in no other dog. The ancestor's own inbreeding is not known here and is left out.
    ''' </summary>
    Public Function CalcIZKbyDogListAsPercent(ByVal aIDs() As String, ByVal iMax As Integer) As String
        Dim dCOI As Double = 0
        For p As Integer = 1 To iMax
            For q As Integer = 1 To iMax
                Dim lP As List(Of Integer) = GetPedigreeSlotLine(p)
                Dim lQ As List(Of Integer) = GetPedigreeSlotLine(q)
                If lP.Last = 1 And lQ.Last = 2 And aIDs(p) <> "" And aIDs(p) <> "0" And aIDs(p) = aIDs(q) Then
                    If Not lP.Skip(1).Select(Function(k) aIDs(k)).Intersect(lQ.Skip(1).Select(Function(k) aIDs(k))).Any Then
                        dCOI += 0.5 ^ (lP.Count + lQ.Count - 1)
                    End If
                End If
            Next
        Next
        Return Format(dCOI * 100, "0.00") & " %"
    End Function

    ''' <summary>The slots from slot k down to the father (1) or the mother (2), k first.</summary>
    Private Function GetPedigreeSlotLine(ByVal k As Integer) As List(Of Integer)
        Dim lLine As New List(Of Integer)
        Do While k > 0
            lLine.Add(k)
            k = (k - 1) \ 2
        Loop
        Return lLine
    End Function

#End Region

End Module
