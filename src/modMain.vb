Module modMain

    ' starts frmCollectionClasses, or frmScheduling when given the argument "scheduling"
    Public Sub Main(ByVal args() As String)
        If args.Length > 0 AndAlso args(0) = "scheduling" Then
            Application.Run(New frmScheduling)
        Else
            Application.Run(New frmCollectionClasses)
        End If
    End Sub

End Module
