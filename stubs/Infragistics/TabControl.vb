' Stand-in for Infragistics' WinForms suite (commercial, not served here): the tab control, a
' TabControl whose pages follow its Tabs collection.
Namespace Win.UltraWinTabControl

    Public Class SelectedTabChangedEventArgs
        Inherits EventArgs

        Public ReadOnly Property Tab As UltraTab

        Public Sub New(tab As UltraTab)
            Me.Tab = tab
        End Sub
    End Class

    Public Class UltraTabPageControl
        Inherits TabPage

        ''' <summary>
        ''' The tab whose TabPage this is.
        ''' </summary>
        Public Property Tab As UltraTab
    End Class

    ''' <summary>
    ''' Holds controls meant for every tab; it is never shown as a tab of its own.
    ''' </summary>
    Public Class UltraTabSharedControlsPage
        Inherits TabPage
    End Class

    Public Class UltraTab
        Private mText As String
        Private mTabPage As UltraTabPageControl

        Public Property Key As String
        Public Property TabControl As UltraTabControl

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = value
                If mTabPage IsNot Nothing Then mTabPage.Text = value
            End Set
        End Property

        Public Property TabPage As UltraTabPageControl
            Get
                Return mTabPage
            End Get
            Set(value As UltraTabPageControl)
                mTabPage = value
                value.Tab = Me
                value.Text = mText
            End Set
        End Property

        Public ReadOnly Property Selected As Boolean
            Get
                Return TabControl IsNot Nothing AndAlso TabControl.SelectedTab Is Me
            End Get
        End Property

        Public ReadOnly Property Index As Integer
            Get
                Return If(TabControl Is Nothing, -1, TabControl.Tabs.IndexOf(Me))
            End Get
        End Property
    End Class

    Public Class UltraTabsCollection
        Implements IEnumerable(Of UltraTab)

        Private ReadOnly mOwner As UltraTabControl
        Private ReadOnly mTabs As New List(Of UltraTab)

        Friend Sub New(owner As UltraTabControl)
            mOwner = owner
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As UltraTab
            Get
                Return mTabs(index)
            End Get
        End Property

        ''' <summary>
        ''' The tab with this key, or Nothing.
        ''' </summary>
        Default Public ReadOnly Property Item(key As String) As UltraTab
            Get
                Return mTabs.FirstOrDefault(Function(t) t.Key = key)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return mTabs.Count
            End Get
        End Property

        Public Function IndexOf(tab As UltraTab) As Integer
            Return mTabs.IndexOf(tab)
        End Function

        Public Sub AddRange(tabs As UltraTab())
            For Each singleTab In tabs
                singleTab.TabControl = mOwner
                If singleTab.TabPage Is Nothing Then singleTab.TabPage = New UltraTabPageControl()
                mTabs.Add(singleTab)
            Next
            mOwner.syncPages()
        End Sub

        ''' <summary>
        ''' Adds a tab with a page of its own.
        ''' </summary>
        Public Function Add(key As String, text As String) As UltraTab
            Dim newTab As New UltraTab With {.Key = key, .Text = text}
            AddRange({newTab})
            Return newTab
        End Function

        Public Sub Clear()
            mTabs.Clear()
            mOwner.syncPages()
        End Sub

        ''' <summary>
        ''' Puts the tabs in the order of their keys.
        ''' </summary>
        Public Sub Sort()
            mTabs.Sort(Function(a, b) Comparer.Default.Compare(a.Key, b.Key))
            mOwner.syncPages()
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of UltraTab) Implements IEnumerable(Of UltraTab).GetEnumerator
            Return mTabs.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>
    ''' The tabs are the Tabs collection; the pages that the designer adds to Controls are shown
    ''' only through the tab that holds them. SelectedTabChanged is raised for a click on a tab, for
    ''' each change of SelectedTab, and when the control is first shown, which selects the first
    ''' tab if none is.
    ''' </summary>
    Public Class UltraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private mSelectedTab As UltraTab
        Private mblnSyncing As Boolean

        Public Event SelectedTabChanged(sender As Object, e As SelectedTabChangedEventArgs)

        Public Property SharedControlsPage As UltraTabSharedControlsPage

        Public ReadOnly Property Tabs As UltraTabsCollection

        Public Sub New()
            Tabs = New UltraTabsCollection(Me)
        End Sub

        ''' <summary>
        ''' Every tab is visible, so these are the tabs themselves.
        ''' </summary>
        Public ReadOnly Property VisibleTabs As UltraTabsCollection
            Get
                Return Tabs
            End Get
        End Property

        Public Shadows Property SelectedTab As UltraTab
            Get
                Return mSelectedTab
            End Get
            Set(value As UltraTab)
                If value Is mSelectedTab Then Return
                mSelectedTab = value
                showSelectedPage()
                RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs(value))
            End Set
        End Property

        Private Sub showSelectedPage()
            If mSelectedTab Is Nothing OrElse Not TabPages.Contains(mSelectedTab.TabPage) Then Return
            mblnSyncing = True
            MyBase.SelectedTab = mSelectedTab.TabPage
            mblnSyncing = False
        End Sub

        Friend Sub syncPages()
            mblnSyncing = True
            TabPages.Clear()
            For Each singleTab In Tabs
                TabPages.Add(singleTab.TabPage)
            Next
            mblnSyncing = False
            If mSelectedTab IsNot Nothing AndAlso Tabs.IndexOf(mSelectedTab) < 0 Then mSelectedTab = Nothing
            showSelectedPage()
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If mblnSyncing OrElse MyBase.SelectedTab Is Nothing Then Return
            Dim page = TryCast(MyBase.SelectedTab, UltraTabPageControl)
            If page IsNot Nothing AndAlso page.Tab IsNot Nothing Then SelectedTab = page.Tab
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            If mSelectedTab Is Nothing AndAlso Tabs.Count > 0 Then SelectedTab = Tabs(0)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            SuspendLayout()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            syncPages()
            ResumeLayout()
        End Sub
    End Class

End Namespace
