''' <summary>
''' Holds the sections of one SmartPCN (cause of changes, difference, end-of-life information,
''' master data, part numbers, attachments and classification info) as one object that callers fill
''' and read section by section. Each property reads or writes its own private field directly, with
''' no validation and no link between sections. Any section may therefore be Nothing, and setting
''' one leaves the others untouched.
''' </summary>
Public Class SmartPCN
    ''' <summary>
    ''' Each field backs exactly one property below, and code outside the class reaches these fields
    ''' only through those properties.
    ''' </summary>
    Private mCauseOfChanges As CauseOfChanges
    Private mDifference As Difference
    Private mEolInformation As EolInformation
    Private mMasterData As MasterData
    Private mPartnumbers As Partnumbers
    Private mAttachements As Attachements
    Private mClassificationInfo As Classifications

    Public Property Attachements As Attachements
        Get
            Return Me.mAttachements
        End Get
        Set(value As Attachements)
            Me.mAttachements = value
        End Set
    End Property

    Public Property CauseOfChanges As CauseOfChanges
        Get
            Return Me.mCauseOfChanges
        End Get
        Set(value As CauseOfChanges)
            Me.mCauseOfChanges = value
        End Set
    End Property

    Public Property Difference As Difference
        Get
            Return Me.mDifference
        End Get
        Set(value As Difference)
            Me.mDifference = value
        End Set
    End Property

    Public Property EolInformation As EolInformation
        Get
            Return Me.mEolInformation
        End Get
        Set(value As EolInformation)
            Me.mEolInformation = value
        End Set
    End Property

    Public Property MasterData As MasterData
        Get
            Return Me.mMasterData
        End Get
        Set(value As MasterData)
            Me.mMasterData = value
        End Set
    End Property

    Public Property PartNumbers As Partnumbers
        Get
            Return Me.mPartnumbers
        End Get
        Set(value As Partnumbers)
            Me.mPartnumbers = value
        End Set
    End Property

    ''' <summary>
    ''' The property name ClassificationInfo differs from both its field and its Classifications
    ''' type, so code that refers to this section by property name must use ClassificationInfo.
    ''' </summary>
    Public Property ClassificationInfo As Classifications
        Get
            Return Me.mClassificationInfo
        End Get
        Set(value As Classifications)
            Me.mClassificationInfo = value
        End Set
    End Property
End Class
