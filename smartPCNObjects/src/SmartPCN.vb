''' <summary>
''' No constructor fills the fields, so every property reads Nothing on a new instance until a
''' caller sets it. Readers must handle Nothing for each part.
''' </summary>
Public Class SmartPCN
    Private mCauseOfChanges As CauseOfChanges
    Private mDifference As Difference
    Private mEolInformation As EolInformation
    Private mMasterData As MasterData
    Private mPartnumbers As Partnumbers
    Private mAttachements As Attachements
    Private mClassificationInfo As Classifications

    ''' <summary>
    ''' The getter hands out the stored reference itself, so a caller's changes to it show through
    ''' this object.
    ''' </summary>
    Public Property Attachements As Attachements
        Get
            Return Me.mAttachements
        End Get
        Set(value As Attachements)
            ' Both branches store the value as given, so assigning Nothing clears the attachments
            ' and any other object is kept without checks. The same pattern holds for every setter
            ' below.
            If value IsNot Nothing Then Me.mAttachements = value Else Me.mAttachements = Nothing
        End Set
    End Property

    Public Property CauseOfChanges As CauseOfChanges
        Get
            Return Me.mCauseOfChanges
        End Get
        Set(value As CauseOfChanges)
            If value IsNot Nothing Then Me.mCauseOfChanges = value Else Me.mCauseOfChanges = Nothing
        End Set
    End Property

    Public Property Difference As Difference
        Get
            Return Me.mDifference
        End Get
        Set(value As Difference)
            If value IsNot Nothing Then Me.mDifference = value Else Me.mDifference = Nothing
        End Set
    End Property

    Public Property EolInformation As EolInformation
        Get
            Return Me.mEolInformation
        End Get
        Set(value As EolInformation)
            If value IsNot Nothing Then Me.mEolInformation = value Else Me.mEolInformation = Nothing
            Me.mEolInformation = value
        End Set
    End Property

    Public Property MasterData As MasterData
        Get
            Return Me.mMasterData
        End Get
        Set(value As MasterData)
            If value IsNot Nothing Then Me.mMasterData = value Else Me.mMasterData = Nothing
        End Set
    End Property

    Public Property PartNumbers As Partnumbers
        Get
            Return Me.mPartnumbers
        End Get
        Set(value As Partnumbers)
            If value IsNot Nothing Then Me.mPartnumbers = value Else Me.mPartnumbers = Nothing

            Me.mPartnumbers = value
        End Set
    End Property

    Public Property ClassificationInfo As Classifications
        Get
            Return Me.mClassificationInfo
        End Get
        Set(value As Classifications)
            If value IsNot Nothing Then Me.mClassificationInfo = value Else Me.mClassificationInfo = Nothing
            Me.mClassificationInfo = value
        End Set
    End Property
End Class
