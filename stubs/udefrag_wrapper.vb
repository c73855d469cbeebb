' Plain stand-in for udefrag_wrapper, the .NET wrapper of the UltraDefrag engine, which reads and
' moves clusters on the disk device itself and can't be had here. It measures and moves nothing:
' it reports progress up to 100% and finds no fragmentation.

Namespace udefrag_wrapper
    Public Class UdefragProgress
        Public Property Percentage As Double
    End Class

    Public Delegate Sub UdefragCallbackDelegate(ByVal progress As UdefragProgress)
    Public Delegate Sub UdefragTerminateDelegate(ByRef abort As Boolean)

    Public Class UdefragException
        Inherits Exception

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class Udefrag
        ''' <summary>
        ''' Answers the fragmentation found: none.
        ''' </summary>
        Public Shared Function AnalyzeVolume(ByVal volume As String, ByVal callback As UdefragCallbackDelegate, ByVal terminator As UdefragTerminateDelegate) As Double
            Run(volume, callback, terminator)
            Return 0
        End Function

        Public Shared Sub DefragVolume(ByVal volume As String, ByVal callback As UdefragCallbackDelegate, ByVal terminator As UdefragTerminateDelegate)
            Run(volume, callback, terminator)
        End Sub

        ' The terminator is asked before each step; True stops the run.
        Private Shared Sub Run(ByVal volume As String, ByVal callback As UdefragCallbackDelegate, ByVal terminator As UdefragTerminateDelegate)
            If Not IO.Directory.Exists(volume) Then Throw New UdefragException("The volume " & volume & " does not exist.")
            For percent As Integer = 0 To 100 Step 10
                Dim abort As Boolean
                terminator(abort)
                If abort Then Exit Sub
                callback(New UdefragProgress With {.Percentage = percent})
                Threading.Thread.Sleep(50)
            Next
        End Sub
    End Class
End Namespace
