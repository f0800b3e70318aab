Module Module1
    Public CurrentWord As String
    Public WordCorrect As New Hashtable
    Public WordWrong As New Hashtable
    Public Words(50) As String
    Public Longest As Integer
    ''' <summary>
    ''' Both bounds are inclusive: Rand(1, 6) maps Rnd's [0, 1) onto 1 through 6.
    ''' </summary>
    Function Rand(ByVal Low As Long, ByVal High As Long) As Long

        ' Generate random value between Low and High.
        Rand = Int((High - Low + 1) * Rnd()) + Low

    End Function

End Module
