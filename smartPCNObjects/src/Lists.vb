''' <summary>
''' The lists that the parser fills in document order and the views enumerate.
''' </summary>
Public Class Partnumbers
    Inherits List(Of Partnumber)
End Class

Public Class CustomerPartnumbers
    Inherits List(Of CustomerPartnumber)
End Class

Public Class CustomerDeviceNumbers
    Inherits List(Of CustomerDeviceNumber)
End Class

Public Class Replacements
    Inherits List(Of Replacement)
End Class

Public Class Contacts
    Inherits List(Of Contact)
End Class

Public Class Persons
    Inherits List(Of Person)
End Class

Public Class Phones
    Inherits List(Of Phone)
End Class

Public Class Revisions
    Inherits List(Of Revision)
End Class

Public Class Blanks
    Inherits List(Of Blank)
End Class

Public Class CauseOfChanges
    Inherits List(Of Change)
End Class

Public Class Classifications
    Inherits List(Of Classification)
End Class

Public Class Attachements
    Inherits List(Of Attachement)

    ''' <summary>
    ''' The folder that holds the attached files, ending in a separator.
    ''' </summary>
    Public Property FilePath As String
End Class
