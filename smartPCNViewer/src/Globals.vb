Namespace Global.smartPCN

''' <summary>
''' State and logging shared by every window of the viewer.
''' </summary>
Public Module Globals

    ''' <summary>
    ''' True while the main window closes.
    ''' </summary>
    Public gblnClosing As Boolean

    ''' <summary>
    ''' Writes the message to the trace log and, when blnShow is set, shows it in frmMsgBox.
    ''' strSource names the part that reports it, if given.
    ''' </summary>
    Public Sub logMessage(ByVal strMessage As String, Optional ByVal blnShow As Boolean = False, Optional ByVal strSource As String = "")
        Trace.WriteLine(Now.ToString("s") & " " & If(String.IsNullOrEmpty(strSource), "", strSource & ": ") & strMessage)
        If blnShow Then
            Dim frm As New Viewer.Controls.frmMsgBox
            frm.Show(strMessage)
        End If
    End Sub

End Module

End Namespace
