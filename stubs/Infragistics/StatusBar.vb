' Stand-in for Infragistics' WinForms suite (commercial, not served here): the status bar, a
' StatusStrip whose panels are status labels.
Namespace Win.UltraWinStatusBar

    Public Class UltraStatusBar
        Inherits StatusStrip
        Implements ISupportInitialize

        Public ReadOnly Property Panels As New StatusPanelsCollection(Me)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            SuspendLayout()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ResumeLayout()
        End Sub
    End Class

    Public Class UltraStatusPanel
        Inherits ToolStripStatusLabel

        Public Property Key As String
    End Class

    Public Class StatusPanelsCollection
        Private ReadOnly mBar As UltraStatusBar

        Friend Sub New(bar As UltraStatusBar)
            mBar = bar
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As UltraStatusPanel
            Get
                Return CType(mBar.Items(index), UltraStatusPanel)
            End Get
        End Property

        Public Sub AddRange(panels As UltraStatusPanel())
            mBar.Items.AddRange(panels)
        End Sub
    End Class

End Namespace
