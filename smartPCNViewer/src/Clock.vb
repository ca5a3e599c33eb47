''' <summary>
''' The wait indicator: the wait cursor over the main window, and its title followed by the message,
''' from the first wait until stopWait, or until the time given to wait has passed.
''' </summary>
Public Class Clock

    Public Shared Property parentHandle As IntPtr

    Private Shared mstrParentText As String
    Private Shared WithEvents mTimer As New Timer

    ''' <summary>
    ''' intMilliseconds -1 waits until stopWait; each call shows strMessage, if given.
    ''' </summary>
    Public Shared Sub wait(ByVal intMilliseconds As Integer, ByVal strMessage As String)
        Application.UseWaitCursor = True
        Cursor.Current = Cursors.WaitCursor
        Dim frmParent = Control.FromHandle(parentHandle)
        If frmParent IsNot Nothing AndAlso strMessage <> "" Then
            If mstrParentText Is Nothing Then mstrParentText = frmParent.Text
            frmParent.Text = mstrParentText & " - " & strMessage
        End If
        mTimer.Stop()
        If intMilliseconds > 0 Then
            mTimer.Interval = intMilliseconds
            mTimer.Start()
        End If
    End Sub

    Public Shared Sub stopWait() Handles mTimer.Tick
        mTimer.Stop()
        Application.UseWaitCursor = False
        Cursor.Current = Cursors.Default
        Dim frmParent = Control.FromHandle(parentHandle)
        If frmParent IsNot Nothing AndAlso mstrParentText IsNot Nothing Then frmParent.Text = mstrParentText
        mstrParentText = Nothing
    End Sub

End Class
