''' <summary>
''' Holds a part and what hangs off it. A Partnumber can have a Qualification with its
''' QualificationReport, an EndOfLife with its Replacements, and its CustomerPartnumbers, and each
''' CustomerPartnumber lists its CustomerDeviceNumbers. The integer IDs are what a view joins on;
''' ucCustomerPartNumbers, for example, links device numbers to CustomerPartnumber.ID. No nested
''' object or list is created here, so each one stays Nothing until it is set.
''' </summary>
Public Class Partnumber
    Public Property ID As Integer
    Public Property ManfPartnumber As String
    Public Property InternalPartnumber As String
    Public Property Partname As String
    Public Property Description As String
    Public Property PackageName As String
    Public Property AdditionalInfo As String
    Public Property LastManufactureDate As String
    Public Property Qualification As Qualification
    Public Property EndOfLife As EndOfLife
    Public Property CustomerPartnumbers As CustomerPartnumbers

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Sets only ID, so Qualification, EndOfLife and CustomerPartnumbers stay Nothing.
    ''' </summary>
    Public Sub New(ByVal intID As Integer)
        ID = intID
    End Sub

    ''' <summary>
    ''' Returns the same value as the ID property.
    ''' </summary>
    Public Function getID() As Integer
        Return ID
    End Function
End Class

Public Class Qualification
    Public Property QualificationSchedule As String
    Public Property QualificationDescription As String
    Public Property QualificationResultDate As String
    Public Property QualificationSamplesDate As String
    Public Property QualificationFinalDate As String
    Public Property QualificationReport As QualificationReport
End Class

''' <summary>
''' Has the same three strings as Link but is a separate type, so a value of one cannot be assigned
''' to the other.
''' </summary>
Public Class QualificationReport
    Public Property Url As String
    Public Property Username As String
    Public Property Password As String
End Class

Public Class EndOfLife
    Public Property DeliveryDate As String
    Public Property DeliveryNumber As String
    Public Property DeliveryQuantity As String
    Public Property DeliveryUnit As String
    Public Property CustomerOrdernumber As String
    Public Property UnitsInStock As String
    Public Property Replacements As Replacements
End Class

Public Class Replacement
    Public Property Id As Integer
    Public Property Partnumber As String
    Public Property Partname As String
    Public Property Package As String
End Class

Public Class CustomerPartnumber
    Public Property ID As Integer
    Public Property CustPartnumber As String
    Public Property Reference As String
    Public Property LastOrderNumber As String
    Public Property CustomerDeviceNumbers As CustomerDeviceNumbers
End Class

Public Class CustomerDeviceNumber
    Public Property ID As Integer
    Public Property CustDevNumber As String
    Public Property Description As String
End Class
