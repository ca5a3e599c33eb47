' Main MDI window: it shows the release in the status bar, asks before closing and then removes
' the smartPCN temp folder, and opens a chosen .zip or .spcn file in a child view form. New
' children are placed at the left edge and stepped down 15 pixels each. Registered minimized
' children are laid out in rows along the bottom. malMinimizedWindows is created only in Load, so
' addMinimizedWindow and removeMinimizedWindow need Load to have run first.
Option Explicit On
Imports System.ComponentModel
Imports System.IO


Public Class frmMain
    ''' <summary>
    ''' Top offset most recently returned by getNewTop; it grows by 15 per stacked form and falls
    ''' back to 15.
    ''' </summary>
    Private mintLastTop As Integer
    ''' <summary>
    ''' Forms placed by getNewTop; ones no longer visible are dropped on each call.
    ''' </summary>
    Private malForms As New ArrayList

    ''' <summary>
    ''' List order sets the layout order used by reOrderMinimizedWindows.
    ''' </summary>
    Private malMinimizedWindows As ArrayList

    Private Sub mdiMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Clock initialisieren
        Clock.parentHandle = Me.Handle

        'Version anzeigen
        Dim strRelease As String = Application.ProductVersion
        strRelease = strRelease.Substring(0, strRelease.LastIndexOf("."))

        Statusbar1.Panels(0).Text = "Release: V " + strRelease

        'ArrayList für minimierte Fenster initialisieren
        malMinimizedWindows = New ArrayList
    End Sub

    Private Sub mdiMain_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        'Clock anhalten, sonst Exception bei Beenden
        Clock.stopWait()
    End Sub

    Private Sub mdiMain_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Stays True only if the user confirms; it is reset when the close is cancelled.
        Globals.gblnClosing = True

        If MsgBox("Wollen Sie die Applikation schließen?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            e.Cancel = True
            Globals.gblnClosing = False
        Else
            'Temporäre Dateien löschen
            Dim dirTemp As New DirectoryInfo(Path.GetTempPath & "smartPCN\")
            If dirTemp.Exists Then
                Try
                    ' Deletes the folder and its contents; a failure is logged and closing still
                    ' goes ahead.
                    dirTemp.Delete(True)
                Catch ex As Exception
                    Globals.logMessage(ex.ToString, True, "")
                End Try
            End If
        End If
    End Sub

    Public Sub addMinimizedWindow(ByRef frm As Form)
        'Fenster entfernen, neu einfügen und
        ' Fensterposition auf unterem Fensterrand einordnen,
        ' linken Bildschirmrand prüfen
        malMinimizedWindows.Remove(frm)
        ' Removing before adding moves a window that is already listed to the end, so it is never
        ' listed twice.
        malMinimizedWindows.Add(frm)
        reOrderMinimizedWindows()
    End Sub

    Public Sub removeMinimizedWindow(ByRef frm As Form)
        'Fenster entfernen und ggf. neu ordnen
        Dim intWindowCount As Integer = malMinimizedWindows.Count
        malMinimizedWindows.Remove(frm)
        ' The windows are re-laid out only if the form was actually in the list.
        If Not intWindowCount = malMinimizedWindows.Count Then
            reOrderMinimizedWindows()
        End If
    End Sub

    Private Sub reOrderMinimizedWindows()
        'Minimierte Fenster am unteren Fensterrand einordnen
        Dim intTop As Integer = 1
        Dim intLeft As Integer = 0
        Dim intHeight As Integer = 23
        For i As Integer = 0 To malMinimizedWindows.Count - 1
            Dim frm As Form = CType(malMinimizedWindows.Item(i), Form)
            ' Windows go left to right and wrap to a new row when one would pass the main form's
            ' width. For example, with width 500 and 200-wide windows, they go at 0 and 200, and a
            ' third (400+200>500) starts row 2 at 0.
            If intLeft + frm.Width > Me.Width Then
                intLeft = 0
                intTop += 1
            End If

            'Fensterposition setzen
            frm.Left = intLeft
            ' Rows stack upward from the bottom of the MDI area that holds the window, 23 pixels
            ' each; e.g. height 100, second row gives 100 - 2*23 = 54.
            frm.Top = frm.Parent.ClientSize.Height - intTop * intHeight

            ' The next window starts at this one's right edge.
            intLeft = frm.Left + frm.Width
        Next
    End Sub

    Private Sub mdiMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim frm As Form = Nothing
        If Not frm Is Nothing Then frm.Show()
    End Sub


    Private Function getNewTop(ByRef frm As Form) As Integer
        'Position für neue Form ermitteln
        Dim i As Integer
        Dim mblnOpenedFormFound As Boolean = False
        ' The loop runs backwards so that RemoveAt does not shift indexes not yet checked.
        For i = malForms.Count - 1 To 0 Step -1
            If DirectCast(malForms(i), Form).Visible Then
                mblnOpenedFormFound = True
            Else
                malForms.RemoveAt(i)
            End If
        Next i

        ' The new form is added after pruning, so it counts as open on the next call.
        malForms.Add(frm)

        ' For example, the first form gets 15, then 30, 45 while earlier ones stay visible; once
        ' none is visible it restarts at 15.
        If mblnOpenedFormFound Then
            mintLastTop += 15
        Else
            mintLastTop = 15
        End If

        ' A form that would run past the main form's client height wraps back to 15.
        If mintLastTop + frm.Height > FindForm.ClientSize.Height Then
            mintLastTop = 15
        End If

        Return mintLastTop
    End Function

    Private Sub openForm(ByRef frm As Form)
        'einzubindende Form öffnen
        If Not frm Is Nothing Then
            'einen Zähler setzen, falls Nachricht verborgen versendet wurde
            Clock.wait(-1, "")
            Clock.wait(-1, "")

            'evtl. Windows Nachrichten abarbeiten
            Application.DoEvents()

            'Als neuen Mdi-Parent setzen
            frm.MdiParent = FindForm()
            Try
                frm.Show()
                setFormLocation(frm)

            Catch ex As Exception
                Globals.logMessage(ex.ToString, True, "")
            End Try

            'aufhören zu warten
            Clock.stopWait()
        End If
    End Sub

    Public Sub setFormLocation(ByRef frm As Form)
        'Form an geeignete Position setzen
        If Not frm Is Nothing Then
            'immer links oben
            frm.Left = 0
            ' getNewTop also records the form for later stacking.
            frm.Top = getNewTop(frm)

            frm.Activate()
        End If
    End Sub

    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click
        Try
            'letztes sPCN-Directory auslesen
            Dim strZipDir As String = My.Settings.strLastZIPDirectory
            ' On first use nothing is saved, so the dialog starts on the desktop.
            If strZipDir Is Nothing Then strZipDir = My.Computer.FileSystem.SpecialDirectories.Desktop

            'Zip-Datei öffnen
            Dim strZip As String = Nothing

            With OpenFileDialog1
                .InitialDirectory = strZipDir
                .FileName = "*.zip;*.spcn"
                .FilterIndex = 0
                .RestoreDirectory = True

                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Dim fi As New FileInfo(.FileName)
                    ' Only an existing file is accepted, and its folder is saved for the next
                    ' dialog.
                    If fi.Exists Then
                        'neues Verzeichnis merken
                        My.Settings.strLastZIPDirectory = fi.Directory.FullName
                        My.Settings.Save()

                        'zu importierende Zipdatei 
                        strZip = fi.FullName
                    End If
                End If
            End With

            If Not strZip Is Nothing Then
                Dim frm As New View.frmView(strZip)
                openForm(frm)
            End If

        Catch ex As Exception
            ' Only the message is logged here, unlike the full ToString elsewhere.
            Globals.logMessage(ex.Message, True, "")
        End Try
    End Sub
End Class
