' Shows a qualification's details and its report's access details in text boxes. The constructor
' only stores the qualification, and the Load handler fills the boxes from that stored field:
' qualification fields first, then report fields. A missing qualification or report leaves its
' boxes as they were.
Imports smartPCN.Objects

Namespace View.Partnumber
Public Class ucQualifikation
    Private mQualification As Qualification
    Private mQualificationReport As QualificationReport
    ''' <summary>
    ''' Controls are filled at Load, not here.
    ''' </summary>
    Public Sub New(ByRef objQualification As Qualification)
        InitializeComponent()
        mQualification = objQualification
    End Sub

    Private Sub ucQualifikation_Load(sender As Object, e As EventArgs) Handles Me.Load
        initQualifikation(mQualification)
        initQualifikationReport()
    End Sub

    Private Sub initQualifikation(ByRef objQualification As Qualification)
        mQualification = objQualification
        If Not mQualification Is Nothing Then
            txtDescription.Text = mQualification.QualificationDescription
            txtResultDate.Text = mQualification.QualificationResultDate
            txtSchedule.Text = mQualification.QualificationSchedule
            txtFinalDate.Text = mQualification.QualificationFinalDate
            txtSamplesDate.Text = mQualification.QualificationSamplesDate
        End If
    End Sub

    Private Sub initQualifikationReport()
        If Not mQualification Is Nothing Then
            ' Checking the report separately still shows a qualification's fields when it has no
            ' report.
            If Not mQualification.QualificationReport Is Nothing Then
                With mQualification.QualificationReport
                    txtUrl.Text = .Url
                    txtPassword.Text = .Password
                    txtUserName.Text = .Username
                End With
            End If
        End If
    End Sub
End Class
End Namespace
