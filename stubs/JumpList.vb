' Stand-in for the Windows taskbar of the Windows API Code Pack (Microsoft.WindowsAPICodePack),
' which can't be had here: a JumpList keeps the tasks it is given, and Refresh writes them to
' standard output so that a run can see them.
Namespace Microsoft.WindowsAPICodePack.Taskbar

    Public Interface IJumpListTask
    End Interface

    Public Class JumpListLink
        Implements IJumpListTask

        Public Property Title As String
        Public Property Path As String
        Public Property Arguments As String

        Public Sub New(ByVal pathValue As String, ByVal titleValue As String)
            Path = pathValue
            Title = titleValue
        End Sub
    End Class

    Public Class JumpListSeparator
        Implements IJumpListTask
    End Class

    Public Class JumpList
        Public ReadOnly Property Tasks As New List(Of IJumpListTask)

        Public Shared Function CreateJumpList() As JumpList
            Return New JumpList
        End Function

        Public Sub AddUserTasks(ByVal ParamArray tasks As IJumpListTask())
            Me.Tasks.AddRange(tasks)
        End Sub

        Public Sub ClearAllUserTasks()
            Tasks.Clear()
        End Sub

        Public Sub Refresh()
            Console.WriteLine("JumpList:")
            For Each task As IJumpListTask In Tasks
                Dim link As JumpListLink = TryCast(task, JumpListLink)
                Console.WriteLine(If(link Is Nothing, "  ----", "  " & link.Title & " -> " & link.Path & " " & link.Arguments))
            Next
        End Sub
    End Class

End Namespace
