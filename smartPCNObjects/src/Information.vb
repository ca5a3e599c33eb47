''' <summary>
''' Plain property holders with no behaviour: Difference and EolInformation keep only strings, while
''' Change and Attachement also carry an integer ID. Values named as dates, sizes or checksums are
''' kept as strings, so nothing here checks their format. An Attachement reaches its file through a
''' Link.
''' </summary>
Public Class Difference
    Public Property Purpose As String
    Public Property Detail As String
    Public Property RiskAssessment As String
    Public Property FirstDelivery As String
    Public Property FeedbackUntil As String
    Public Property ChangeIdentificationMethod As String
End Class

Public Class EolInformation
    Public Property LastTimeBuyDate As String
    Public Property LastShipmentDate As String
    Public Property Extensions As String
    Public Property Recall As String
End Class

Public Class Change
    Public Property ID As Integer
    Public Property Type As String
    Public Property Description As String
    Public Property OldValue As String
    Public Property NewValue As String
End Class

Public Class Attachement
    Public Property ID As Integer
    Public Property Type As String
    Public Property Filename As String
    Public Property FileDescription As String
    Public Property Md5check As String
    Public Property Filesize As String
    Public Property Link As Link
End Class
