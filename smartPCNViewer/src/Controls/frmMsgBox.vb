Option Explicit On
Namespace Controls
Public Class frmMsgBox

    ''' <summary>
    ''' When blnAsDialog is True the caller normally waits until the box is closed; with False, Show
    ''' returns at once and the box stays open beside other windows.
    ''' </summary>
    Public Sub Show(ByRef strMessage As String, Optional ByVal blnAsDialog As Boolean = True)

        'Titel
        Me.Text = Application.ProductName

        txtMessage.Text = strMessage

        If blnAsDialog Then
            Try
                ' If ShowDialog throws, the box is shown modeless instead.
                Me.ShowDialog()
            Catch
                MyBase.Show()
            End Try
        Else
            MyBase.Show()
        End If
    End Sub

    ''' <summary>
    ''' Runs on each resize; e.g. a bottom panel 200 wide and a button 80 wide gives Left 60.
    ''' </summary>
    Private Sub frmMsgBox_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' den Knopf horizontal und vertikal zentrieren
        Me.cmdOK.Left = CInt(Me.pnlBottom.Width / 2 - cmdOK.Width / 2)
        Me.cmdOK.Top = CInt(Me.pnlBottom.Height / 2 - cmdOK.Height / 2)
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOK.Click
        ' Closing ends both the modal and the modeless display.
        Me.Close()
    End Sub
End Class
End Namespace
