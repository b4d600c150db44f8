''' <summary>
''' Holds shared assembly-wide fields; the integers start at zero and the strings at Nothing until
''' assigned.
''' </summary>
Module Module1

    Friend wpRow As Int32
    Friend wpCrow As Int32

    Friend f1 As String
    Friend f2 As String
    Friend f3 As String
    Friend f4 As String
    Friend f5 As String
    Friend f6 As String
    Friend LstrPath As String
    Friend strPath As String
End Module
