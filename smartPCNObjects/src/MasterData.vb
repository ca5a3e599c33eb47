''' <summary>
''' Holds the top-level data of a document together with the contacts it names. MasterData points to
''' a Link and to the Blanks, Revisions and Contacts lists, and each Contact in turn points to its
''' own Phones, Persons and Address. Nothing in these classes creates a list or a nested object, so
''' each one stays Nothing until its user sets it. Any code that reads them has to check for Nothing
''' first.
''' </summary>
Public Class MasterData
    Public Property PcnNumber As String
    Public Property ManufacturerPcnNumber As String
    Public Property PcnTitle As String
    Public Property AlertType As String
    Public Property PcnType As String
    Public Property PcnFormatVersion As String
    Public Property IdNumberSupplier As String
    Public Property Mfrhighlevel As String
    Public Property AlertImpact As String
    Public Property ProductCategory As String
    Public Property IssueDate As String
    Public Property Blanks As Blanks
    Public Property Link As Link
    Public Property Revisions As Revisions
    Public Property Contacts As Contacts
End Class

Public Class Link
    Public Property Url As String
    Public Property Username As String
    Public Property Password As String
End Class

Public Class Revision
    Public Property ID As Integer
    Public Property Revnumber As String
    Public Property RDate As String
End Class

Public Class Blank
    Public Property Blank As String
End Class

Public Class Classification
    Public Property ID As Integer
    Public Property ClassificationType As String
    Public Property ClassificationRevision As String
    Public Property ClassificationData As String
End Class

Public Class Contact
    Public Property ID As Integer
    Public Property ContactType As String
    Public Property CustomerNumber As String
    Public Property DunsNumber As String
    Public Property BusinessUnit As String
    Public Property Company As String
    Public Property Email As String
    Public Property Link As Link
    Public Property Phones As Phones
    Public Property Persons As Persons
    Public Property Adress As Address

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Sets only ID, so Link, Phones, Persons and Adress still start as Nothing.
    ''' </summary>
    Public Sub New(ByVal intID As Integer)
        ID = intID
    End Sub

    ''' <summary>
    ''' Returns the same value as the ID property; for example, New Contact(3).getID() gives 3.
    ''' </summary>
    Public Function getID() As Integer
        Return ID
    End Function
End Class

Public Class Address
    Public Property Street As String
    Public Property ZipCode As String
    Public Property City As String
    Public Property State As String
    Public Property Country As String
End Class

''' <summary>
''' A person keeps a Phones list of its own, apart from the Phones of the Contact that lists the
''' person.
''' </summary>
Public Class Person
    Public Property ID As Integer
    Public Property Firstname As String
    Public Property Lastname As String
    Public Property Title As String
    Public Property PFunction As String
    Public Property Email As String
    Public Property Phones As Phones
End Class

Public Class Phone
    Public Property ID As Integer
    Public Property Number As String
    Public Property Type As String
End Class
