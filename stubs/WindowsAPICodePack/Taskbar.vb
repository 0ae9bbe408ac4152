' Stand-in for the Windows API Code Pack taskbar classes: this machine has no Windows taskbar, so
' TaskbarManager only keeps the progress state and value it is given.
Namespace Taskbar

    Public Enum TaskbarProgressBarState
        Normal = 2
        [Error] = 4
        Paused = 8
    End Enum

    Public Class TaskbarManager
        Private Shared ReadOnly theInstance As New TaskbarManager

        Public Shared ReadOnly Property IsPlatformSupported As Boolean
            Get
                Return True
            End Get
        End Property

        Public Shared ReadOnly Property Instance As TaskbarManager
            Get
                Return theInstance
            End Get
        End Property

        Public ReadOnly Property ProgressState As TaskbarProgressBarState
        Public ReadOnly Property ProgressValue As Integer
        Public ReadOnly Property ProgressMaximum As Integer

        Public Sub SetProgressState(ByVal state As TaskbarProgressBarState)
            _ProgressState = state
        End Sub

        Public Sub SetProgressValue(ByVal currentValue As Integer, ByVal maximumValue As Integer)
            _ProgressValue = currentValue
            _ProgressMaximum = maximumValue
        End Sub
    End Class

    Public Class JumpList
        Public Shared Function CreateJumpList() As JumpList
            Return New JumpList
        End Function
    End Class
End Namespace
