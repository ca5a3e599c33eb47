Imports System
Imports System.Xml
Imports smartPCN.Objects
Imports smartPCN.Viewer.Helper


Namespace Helper
''' <summary>
''' Every reader in this class works the same way. Attributes are read first, then child elements
''' with the same names. When a value is given both ways, the child element wins because it is read
''' second. Names that no Select Case lists are skipped.
''' </summary>
Public Class View
#Region "parseSmartPCN"

    ''' <summary>
    ''' strTempPath is joined to file names by plain concatenation, so it must already end with a
    ''' directory separator. For example, "C:\Temp\pcn\" gives "C:\Temp\pcn\SmartPCN.xml" here and
    ''' "C:\Temp\pcn\attachments.xml" for the attachment list.
    ''' </summary>
    Public Shared Function getSmartPCN(ByVal strTempPath As String) As Objects.SmartPCN
        Dim pcn = New Objects.SmartPCN
        Dim xml = XMLReader.getXmlNode(strTempPath & "SmartPCN.xml")
        ' Only the direct children of the returned node are examined. A missing section leaves its
        ' property as the new SmartPCN holds it. A section that occurs twice is parsed twice, and
        ' the later one replaces the earlier.
        For Each node As XmlNode In xml.ChildNodes
            Select Case node.Name
                Case "masterData"
                    pcn.MasterData = getMasterData(node)
                Case "difference"
                    pcn.Difference = getDifference(node)
                Case "partnumbers"
                    pcn.PartNumbers = getPartnumbers(node)
                Case "eolInformation"
                    pcn.EolInformation = getEolInformation(node)
                Case "causeOfChanges"
                    pcn.CauseOfChanges = getCauseOfChanges(node)
                Case "classificationInfo"
                    pcn.ClassificationInfo = getClassificationInfo(node)
            End Select
        Next
        ' The attachment list comes from a second file in the same folder. It is read after the
        ' main document and independently of which sections that document contained.
        pcn.Attachements = getAttachements(strTempPath)
        Return pcn
    End Function

    ''' <summary>
    ''' IDs are 1-based and follow document order. They restart at 1 in every list, so an ID is
    ''' unique only within its own parent list. The same holds for parts, customer part numbers,
    ''' device numbers, replacements, contacts, persons, revisions, changes and attachments.
    ''' </summary>
    Private Shared Function getClassificationInfo(root As XmlNode) As Objects.Classifications
        Dim listOfClassifications As New Objects.Classifications
        Dim id As Integer = 1
        ' Each child becomes one entry whatever its name. An unrecognised element still takes an
        ' ID and yields an entry with only that ID set. Children are expected to be elements,
        ' since XmlNode.Attributes is Nothing for text or comment nodes.
        For Each nodeClassificationInfo As XmlNode In root.ChildNodes
            listOfClassifications.Add(getClassification(nodeClassificationInfo, id))
            id += 1
        Next
        Return listOfClassifications
    End Function

    ''' <summary>
    ''' A classification may carry its three values as attributes, as child elements, or both.
    ''' Because child elements are read second, they override attributes of the same name.
    ''' </summary>
    Private Shared Function getClassification(root As XmlNode, id As Integer) As Objects.Classification
        Dim objClassification = New Objects.Classification
        objClassification.ID = id
        'Attribute durchlaufen (Alter Fall)
        For Each attribute As XmlAttribute In root.Attributes
            Select Case attribute.Name
                Case "classificationType"
                    objClassification.ClassificationType = attribute.Value
                Case "classificationRevision"
                    objClassification.ClassificationRevision = attribute.Value
                Case "classificationData"
                    objClassification.ClassificationData = attribute.Value
            End Select
        Next
        ' ChildNodes durchlaufen (Neuer Fall)
        For Each node As XmlNode In root.ChildNodes
            Select Case node.Name
                Case "classificationType"
                    objClassification.ClassificationType = node.InnerText
                Case "classificationRevision"
                    objClassification.ClassificationRevision = node.InnerText
                Case "classificationData"
                    objClassification.ClassificationData = node.InnerText
            End Select
        Next
        Return objClassification
    End Function
    ''' <summary>
    ''' Returns display text, not a date. Anything IsDate accepts is reformatted as a short date and
    ''' loses its time part. Anything else, including an empty string, is returned unchanged.
    ''' </summary>
    Private Shared Function ConvertDatum(ByVal strXml As String) As String
        ' Parsing and formatting both use the current culture, so the same input can show
        ' differently per machine. An ISO-style date shows as day.month.year under German settings
        ' and month/day/year under US English.
        If (IsDate(strXml)) Then strXml = Convert.ToDateTime(strXml).ToShortDateString()
        Return strXml
    End Function

    Private Shared Function getPartnumbers(root As XmlNode) As Objects.Partnumbers
        Dim listOfPN As New Objects.Partnumbers
        Dim id As Integer = 1
        ' Each child element becomes one part, even when its name is not a part name. In that case
        ' the part carries only its ID.
        For Each nodePartnumber As XmlNode In root.ChildNodes
            listOfPN.Add(getPartNumber(nodePartnumber, id))
            id += 1
        Next
        Return listOfPN
    End Function

    Private Shared Function getPartNumber(root As XmlNode, id As Integer) As Objects.Partnumber

        Dim objPn As New Partnumber
        objPn.ID = id
        For Each attribute As XmlAttribute In root.Attributes
            Select Case attribute.Name
                ' Three names feed the same property. If more than one appears as an attribute,
                ' the one last in attribute order wins, and an element of any of these names then
                ' overrides it.
                Case "number", "manufacturerPartnumber", "manfPartnumber"
                    objPn.ManfPartnumber = attribute.Value
                Case "internalPartnumber"
                    objPn.InternalPartnumber = attribute.Value
                Case "partname"
                    objPn.Partname = attribute.Value
                Case "description"
                    objPn.Description = attribute.Value
                Case "packageName"
                    objPn.PackageName = attribute.Value
                Case "additionalInfo"
                    objPn.AdditionalInfo = attribute.Value
                Case "lastManufactureDate"
                    objPn.LastManufactureDate = ConvertDatum(attribute.Value)
            End Select
        Next
        ' An empty element such as <partname/> yields an empty string. Because elements are read
        ' after attributes, it also clears a value set by an attribute.
        For Each node As XmlNode In root.ChildNodes
            Select Case node.Name
                Case "number", "manufacturerPartnumber", "manfPartnumber"
                    objPn.ManfPartnumber = node.InnerText
                Case "internalPartnumber"
                    objPn.InternalPartnumber = node.InnerText
                Case "partname"
                    objPn.Partname = node.InnerText
                Case "description"
                    objPn.Description = node.InnerText
                Case "packageName"
                    objPn.PackageName = node.InnerText
                Case "additionalInfo"
                    objPn.AdditionalInfo = node.InnerText
                Case "lastManufactureDate"
                    objPn.LastManufactureDate = ConvertDatum(node.InnerText)
                ' Qualification, end-of-life data and customer part numbers are only read as
                ' nested elements. They have no attribute form.
                Case "qualification"
                    objPn.Qualification = getQualification(node)
                Case "endOfLife"
                    objPn.EndOfLife = getEndOfLife(node)
                Case "customerPartnumbers"
                    objPn.CustomerPartnumbers = getCustomerPartnumbers(node)
            End Select

        Next

        Return objPn
    End Function

    Private Shared Function getCustomerPartnumbers(root As XmlNode) As Objects.CustomerPartnumbers
        Dim listOfCustomerPns As New CustomerPartnumbers
        Dim id As Integer = 1
        For Each node As XmlNode In root.ChildNodes
            listOfCustomerPns.Add(getCustomerPartnumber(node, id))
            id += 1
        Next
        Return listOfCustomerPns
    End Function

    Private Shared Function getCustomerPartnumber(root As XmlNode, ID As Integer) As Objects.CustomerPartnumber
        Dim objCustPn As New CustomerPartnumber
        objCustPn.ID = ID
        For Each attribute As XmlAttribute In root.Attributes
            Select Case attribute.Name
                Case "custPartnumber", "number"
                    objCustPn.CustPartnumber = attribute.Value
                Case "reference"
                    objCustPn.Reference = attribute.Value
                Case "lastOrderNumber"
                    objCustPn.LastOrderNumber = attribute.Value
            End Select
        Next
        For Each node As XmlNode In root.ChildNodes
            Select Case node.Name
                Case "custPartnumber", "number"
                    objCustPn.CustPartnumber = node.InnerText
                Case "reference"
                    objCustPn.Reference = node.InnerText
                Case "lastOrderNumber"
                    objCustPn.LastOrderNumber = node.InnerText
                Case "customerDeviceNumbers"
                    objCustPn.CustomerDeviceNumbers = getCustomerDeviceNumbers(node)
            End Select
        Next
        Return objCustPn
    End Function

    Private Shared Function getCustomerDeviceNumbers(root As XmlNode) As Objects.CustomerDeviceNumbers
        Dim listOfcustomerDeviceNumbers As New CustomerDeviceNumbers
        Dim id As Integer = 1
        For Each node As XmlNode In root.ChildNodes
            listOfcustomerDeviceNumbers.Add(getCustomerDeviceNumber(node, id))
            id += 1
        Next
        Return listOfcustomerDeviceNumbers
    End Function

    ''' <summary>
    ''' The three names are aliases for one value. The last one read wins: attributes first, then
    ''' elements.
    ''' </summary>
    Private Shared Function getCustomerDeviceNumber(root As XmlNode, id As Integer) As Objects.CustomerDeviceNumber
        Dim objCustDevNumber As New CustomerDeviceNumber
        objCustDevNumber.ID = id
        For Each attribute As XmlAttribute In root.Attributes
            Select Case attribute.Name
                Case "custDevNumber", "number", "customerDeviceNumber"
                    objCustDevNumber.CustDevNumber = attribute.Value
                Case "description"
                    objCustDevNumber.Description = attribute.Value
            End Select
        Next
        For Each node As XmlNode In root.ChildNodes
            Select Case node.Name
                Case "custDevNumber", "number", "customerDeviceNumber"
                    objCustDevNumber.CustDevNumber = node.InnerText
                Case "description"
                    objCustDevNumber.Description = node.InnerText
            End Select
        Next
        Return objCustDevNumber
    End Function
    ''' <summary>
    ''' Dates go through ConvertDatum. Quantities, units and stock counts are kept as the text found
    ''' in the file.
    ''' </summary>
    Private Shared Function getEndOfLife(root As XmlNode) As Objects.EndOfLife
        Dim objEOL As New Objects.EndOfLife
        For Each attribute As XmlAttribute In root.Attributes
            Select Case attribute.Name
                Case "deliveryDate"
                    objEOL.DeliveryDate = ConvertDatum(attribute.Value)
                Case "deliveryNumber"
                    objEOL.DeliveryNumber = attribute.Value
                Case "deliveryQuantity"
                    objEOL.DeliveryQuantity = attribute.Value
                Case "deliveryUnit"
                    objEOL.DeliveryUnit = attribute.Value
                Case "customerOrdernumber"
                    objEOL.CustomerOrdernumber = attribute.Value
                Case "unitsInStock"
                    objEOL.UnitsInStock = attribute.Value
            End Select
        Next

        For Each node As XmlNode In root.ChildNodes
            Select Case node.Name
                Case "deliveryDate"
                    objEOL.DeliveryDate = ConvertDatum(node.InnerText)
                Case "deliveryNumber"
                    objEOL.DeliveryNumber = node.InnerText
                Case "deliveryQuantity"
                    objEOL.DeliveryQuantity = node.InnerText
                Case "deliveryUnit"
                    objEOL.DeliveryUnit = node.InnerText
                Case "customerOrdernumber"
                    objEOL.CustomerOrdernumber = node.InnerText
                Case "unitsInStock"
                    objEOL.UnitsInStock = node.InnerText
                ' Replacements are only read as a nested element. A second replacements element
                ' replaces the list built from the first.
                Case "replacements"
                    objEOL.Replacements = getReplacements(node, objEOL)
            End Select
        Next


        Return objEOL
    End Function

    Private Shared Function getReplacements(root As XmlNode, objEndOfLife As Objects.EndOfLife) As Objects.Replacements
        Dim listOfReplacements As New Replacements
        Dim id As Integer = 1
        For Each node As XmlNode In root.ChildNodes
            listOfReplacements.Add(getReplacement(node, id))
            id += 1
        Next
        Return listOfReplacements
    End Function

    Private Shared Function getReplacement(root As XmlNode, ID As Integer) As Objects.Replacement
        Dim objReplacement As New Objects.Replacement
        objReplacement.Id = ID
        For Each attribute As XmlAttribute In root.Attributes
            Select Case attribute.Name
                Case "partnumber", "replmanfPartnumber"
                    objReplacement.Partnumber = attribute.Value
                Case "partname"
                    objReplacement.Partname = attribute.Value
                Case "package"
                    objReplacement.Package = attribute.Value
            End Select
        Next

        For Each node As XmlNode In root.ChildNodes
            Select Case node.Name
                Case "partnumber", "replmanfPartnumber"
                    objReplacement.Partnumber = node.InnerText
                Case "partname"
                    objReplacement.Partname = node.InnerText
                Case "package"
                    objReplacement.Package = node.InnerText
            End Select
        Next
        Return objReplacement
    End Function

    ''' <summary>
    ''' The qualification report is only read as a nested element. The three dates are reformatted
    ''' for display, and the schedule and description are kept as text.
    ''' </summary>
    Private Shared Function getQualification(root As XmlNode) As Objects.Qualification
        Dim objQualification As New Objects.Qualification
        For Each attribute As XmlAttribute In root.Attributes
            Select Case attribute.Name
                Case "qualificationSchedule"
                    objQualification.QualificationSchedule = attribute.Value
                Case "qualificationDescription"
                    objQualification.QualificationDescription = attribute.Value
                Case "qualificationResultDate"
                    objQualification.QualificationResultDate = ConvertDatum(attribute.Value)
                Case "qualificationSamplesDate"
                    objQualification.QualificationSamplesDate = ConvertDatum(attribute.Value)
                Case "qualificationFinalDate"
                    objQualification.QualificationFinalDate = ConvertDatum(attribute.Value)
            End Select
        Next
        For Each node As XmlNode In root.ChildNodes
            Select Case node.Name
                Case "qualificationSchedule"
                    objQualification.QualificationSchedule = node.InnerText
                Case "qualificationDescription"
                    objQualification.QualificationDescription = node.InnerText
                Case "qualificationResultDate"
                    objQualification.QualificationResultDate = ConvertDatum(node.InnerText)
                Case "qualificationSamplesDate"
                    objQualification.QualificationSamplesDate = ConvertDatum(node.InnerText)
                Case "qualificationFinalDate"
                    objQualification.QualificationFinalDate = ConvertDatum(node.InnerText)
                Case "qualificationReport"
                    objQualification.QualificationReport = getQualificationReport(node, objQualification)
            End Select
        Next

        Return objQualification
    End Function

    Private Shared Function getQualificationReport(root As XmlNode, objQualification As Objects.Qualification) As Objects.QualificationReport
        Dim objQREport As New Objects.QualificationReport
        For Each attribute As XmlAttribute In root.Attributes
            Select Case attribute.Name
                Case "url"
                    objQREport.Url = attribute.Value
                Case "username"
                    objQREport.Username = attribute.Value
                Case "password"
                    objQREport.Password = attribute.Value
            End Select
        Next
        For Each node As XmlNode In root.ChildNodes
            Select Case node.Name
                Case "url"
                    objQREport.Url = node.InnerText
                Case "username"
                    objQREport.Username = node.InnerText
                Case "password"
                    objQREport.Password = node.InnerText
            End Select
        Next

        Return objQREport
    End Function

    ''' <summary>
    ''' The scalar fields overwrite each other in the usual order. Blank entries accumulate instead:
    ''' at most one can come from an attribute, and any number from repeated child elements, in that
    ''' order.
    ''' </summary>
    Private Shared Function getMasterData(root As XmlNode) As Objects.MasterData
        Dim objMasterData As New Objects.MasterData
        Dim objBlanks As New Objects.Blanks
        For Each attribute As XmlAttribute In root.Attributes
            Select Case attribute.Name
                Case "pcnNumber"
                    objMasterData.PcnNumber = attribute.Value
                Case "manufacturerPcnNumber"
                    objMasterData.ManufacturerPcnNumber = attribute.Value
                Case "pcnTitle"
                    objMasterData.PcnTitle = attribute.Value
                Case "alertType"
                    objMasterData.AlertType = attribute.Value
                Case "pcnType"
                    objMasterData.PcnType = attribute.Value
                Case "pcnFormatVersion"
                    objMasterData.PcnFormatVersion = attribute.Value
                Case "idNumberSupplier"
                    objMasterData.IdNumberSupplier = attribute.Value
                Case "mfrhighlevel"
                    objMasterData.Mfrhighlevel = attribute.Value
                Case "alertImpact"
                    objMasterData.AlertImpact = attribute.Value
                Case "productCategory"
                    objMasterData.ProductCategory = attribute.Value
                Case "issueDate"
                    objMasterData.IssueDate = ConvertDatum(attribute.Value)
                ' XML allows one attribute per name on an element, so this branch adds at most one
                ' blank.
                Case "blank"
                    objBlanks.Add(getBlank(attribute.Value))
            End Select
        Next
        For Each node As XmlNode In root.ChildNodes
            Select Case node.Name
                Case "pcnNumber"
                    objMasterData.PcnNumber = node.InnerText
                Case "manufacturerPcnNumber"
                    objMasterData.ManufacturerPcnNumber = node.InnerText
                Case "pcnTitle"
                    objMasterData.PcnTitle = node.InnerText
                Case "alertType"
                    objMasterData.AlertType = node.InnerText
                Case "pcnType"
                    objMasterData.PcnType = node.InnerText
                Case "pcnFormatVersion"
                    objMasterData.PcnFormatVersion = node.InnerText
                Case "idNumberSupplier"
                    objMasterData.IdNumberSupplier = node.InnerText
                Case "mfrhighlevel"
                    objMasterData.Mfrhighlevel = node.InnerText
                Case "alertImpact"
                    objMasterData.AlertImpact = node.InnerText
                Case "productCategory"
                    objMasterData.ProductCategory = node.InnerText
                Case "issueDate"
                    objMasterData.IssueDate = ConvertDatum(node.InnerText)
                Case "blank"
                    objBlanks.Add(getBlank(node.InnerText))
                Case "pcnLink"
                    objMasterData.Link = getLink(node)
                Case "revisions"
                    objMasterData.Revisions = getRevisions(node)
                Case "contacts"
                    objMasterData.Contacts = getContacts(node)

            End Select

        Next
        ' Assigned after both loops, so Blanks always holds the list built here, which is empty
        ' when the notice has none.
        objMasterData.Blanks = objBlanks
        Return objMasterData
    End Function

    Private Shared Function getBlank(innerText As String) As Objects.Blank
        Dim objBlank As New Blank
        objBlank.Blank = innerText

        Return objBlank
    End Function

    Private Shared Function getContacts(root As XmlNode) As Objects.Contacts
        Dim listOfContacts As New Contacts
        Dim id As Integer = 1
        For Each node As XmlNode In root.ChildNodes
            listOfContacts.Add(getContact(node, id))
            id += 1
        Next
        Return listOfContacts
    End Function

    ''' <summary>
    ''' Contact-level phones are gathered here, separately from the phones of each person below
    ''' them. The two lists are never merged.
    ''' </summary>
    Private Shared Function getContact(root As XmlNode, ID As Integer) As Objects.Contact
        Dim objContact As New Objects.Contact
        Dim objPhones As New Objects.Phones
        objContact.ID = ID
        For Each attribute As XmlAttribute In root.Attributes
            Select Case attribute.Name
                Case "contactType"
                    objContact.ContactType = attribute.Value
                Case "customerNumber"
                    objContact.CustomerNumber = attribute.Value
                Case "dunsNumber"
                    objContact.DunsNumber = attribute.Value
                Case "businessUnit"
                    objContact.BusinessUnit = attribute.Value
                Case "company"
                    objContact.Company = attribute.Value
                Case "email"
                    objContact.Email = attribute.Value
            End Select
        Next
        For Each node As XmlNode In root.ChildNodes
            Select Case node.Name
                Case "contactType"
                    objContact.ContactType = node.InnerText
                Case "customerNumber"
                    objContact.CustomerNumber = node.InnerText
                Case "dunsNumber"
                    objContact.DunsNumber = node.InnerText
                Case "businessUnit"
                    objContact.BusinessUnit = node.InnerText
                Case "company"
                    objContact.Company = node.InnerText
                Case "email"
                    objContact.Email = node.InnerText
                Case "contactLink"
                    objContact.Link = getLink(node)
                ' Repeated phone elements each add an entry. Phones have no attribute form at
                ' contact level.
                Case "phone"
                    objPhones.Add(getPhone(node))
                Case "persons"
                    objContact.Persons = getPersons(node)
                Case "address"
                    objContact.Adress = getAdress(node)
            End Select
        Next
        ' Set after the loop, so Phones always holds the list built here, possibly empty.
        objContact.Phones = objPhones
        Return objContact
    End Function

    Private Shared Function getPersons(root As XmlNode) As Objects.Persons
        Dim listOfPersons As New Persons
        Dim id As Integer = 1
        For Each node As XmlNode In root.ChildNodes
            listOfPersons.Add(getPerson(node, id))
            id += 1
        Next
        Return listOfPersons
    End Function

    Private Shared Function getPerson(root As XmlNode, ID As Integer) As Objects.Person
        Dim objPerson As New Objects.Person
        Dim objPhones As New Objects.Phones
        objPerson.ID = ID
        For Each attribute As XmlAttribute In root.Attributes
            Select Case attribute.Name
                Case "firstname"
                    objPerson.Firstname = attribute.Value
                Case "lastname"
                    objPerson.Lastname = attribute.Value
                Case "title"
                    objPerson.Title = attribute.Value
                ' Both spellings are listed so either casing of the name is accepted.
                Case "function", "Function"
                    objPerson.PFunction = attribute.Value
                Case "email"
                    objPerson.Email = attribute.Value
            End Select
        Next
        For Each node As XmlNode In root.ChildNodes
            Select Case node.Name
                Case "firstname"
                    objPerson.Firstname = node.InnerText
                Case "lastname"
                    objPerson.Lastname = node.InnerText
                Case "title"
                    objPerson.Title = node.InnerText
                Case "function", "Function"
                    objPerson.PFunction = node.InnerText
                Case "email"
                    objPerson.Email = node.InnerText
                Case "phone"
                    objPhones.Add(getPhone(node))
            End Select
        Next
        ' As at contact level, a person with no phone element still gets an empty list.
        objPerson.Phones = objPhones
        Return objPerson
    End Function

    ''' <summary>
    ''' Shared by contact-level and person-level phone elements. Both the number and its type are
    ''' kept as text.
    ''' </summary>
    Private Shared Function getPhone(root As XmlNode) As Objects.Phone
        Dim objPhone As New Objects.Phone
        For Each attribute As XmlAttribute In root.Attributes
            Select Case attribute.Name
                Case "number"
                    objPhone.Number = attribute.Value
                Case "type"
                    objPhone.Type = attribute.Value
            End Select
        Next

        For Each node As XmlNode In root.ChildNodes
            Select Case node.Name
                Case "number"
                    objPhone.Number = node.InnerText
                Case "type"
                    objPhone.Type = node.InnerText
            End Select
        Next
        Return objPhone
    End Function

    Private Shared Function getAdress(root As XmlNode) As Objects.Address
        Dim objAdress As New Objects.Address
        For Each attribute As XmlAttribute In root.Attributes
            Select Case attribute.Name
                Case "street"
                    objAdress.Street = attribute.Value
                Case "zipCode"
                    objAdress.ZipCode = attribute.Value
                Case "city"
                    objAdress.City = attribute.Value
                Case "state"
                    objAdress.State = attribute.Value
                Case "country"
                    objAdress.Country = attribute.Value
            End Select
        Next
        For Each node As XmlNode In root.ChildNodes
            Select Case node.Name
                Case "street"
                    objAdress.Street = node.InnerText
                Case "zipCode"
                    objAdress.ZipCode = node.InnerText
                Case "city"
                    objAdress.City = node.InnerText
                Case "state"
                    objAdress.State = node.InnerText
                Case "country"
                    objAdress.Country = node.InnerText
            End Select
        Next
        Return objAdress
    End Function

    ''' <summary>
    ''' Shared by the notice link, contact links and attachment links. Each call returns a new Link,
    ''' and a later link element of the same kind replaces an earlier one.
    ''' </summary>
    Private Shared Function getLink(root As XmlNode) As Objects.Link
        Dim objLink As New Objects.Link
        For Each attribute As XmlAttribute In root.Attributes
            Select Case attribute.Name
                Case "url"
                    objLink.Url = attribute.Value
                Case "username"
                    objLink.Username = attribute.Value
                Case "password"
                    objLink.Password = attribute.Value
            End Select
        Next

        For Each node As XmlNode In root.ChildNodes
            Select Case node.Name
                Case "url"
                    objLink.Url = node.InnerText
                Case "username"
                    objLink.Username = node.InnerText
                Case "password"
                    objLink.Password = node.InnerText
            End Select
        Next

        Return objLink
    End Function

    Private Shared Function getRevisions(root As XmlNode) As Objects.Revisions
        Dim listOfRevisions As New Objects.Revisions
        Dim id As Integer = 1
        For Each node As XmlNode In root.ChildNodes
            listOfRevisions.Add(getRevision(node, id))
            id += 1
        Next
        Return listOfRevisions
    End Function

    ''' <summary>
    ''' Only attributes are read for a revision. Child elements of a revision element do not
    ''' contribute.
    ''' </summary>
    Private Shared Function getRevision(root As XmlNode, Id As Integer) As Objects.Revision
        Dim objRevision As New Objects.Revision
        objRevision.ID = Id
        For Each attribute As XmlAttribute In root.Attributes
            Select Case attribute.Name
                ' Three names are aliases for the revision number. The one last in attribute order
                ' wins.
                Case "number", "revnumber", "revisionNumber"
                    objRevision.Revnumber = attribute.Value
                Case "date"
                    objRevision.RDate = ConvertDatum(attribute.Value)
            End Select
        Next

        Return objRevision
    End Function

    ''' <summary>
    ''' The two dates are reformatted for display. Purpose, detail, risk assessment and
    ''' identification method are kept as given.
    ''' </summary>
    Private Shared Function getDifference(root As XmlNode) As Objects.Difference
        Dim objDifference As New Objects.Difference
        For Each attribute As XmlAttribute In root.Attributes
            Select Case attribute.Name
                Case "purpose"
                    objDifference.Purpose = attribute.Value
                Case "detail"
                    objDifference.Detail = attribute.Value
                Case "riskAssessment"
                    objDifference.RiskAssessment = attribute.Value
                Case "firstDelivery"
                    objDifference.FirstDelivery = ConvertDatum(attribute.Value)
                Case "feedbackUntil"
                    objDifference.FeedbackUntil = ConvertDatum(attribute.Value)
                Case "changeIdentificationMethod"
                    objDifference.ChangeIdentificationMethod = attribute.Value
            End Select
        Next

        For Each node As XmlNode In root.ChildNodes
            Select Case node.Name
                Case "purpose"
                    objDifference.Purpose = node.InnerText
                Case "detail"
                    objDifference.Detail = node.InnerText
                Case "riskAssessment"
                    objDifference.RiskAssessment = node.InnerText
                Case "firstDelivery"
                    objDifference.FirstDelivery = ConvertDatum(node.InnerText)
                Case "feedbackUntil"
                    objDifference.FeedbackUntil = ConvertDatum(node.InnerText)
                Case "changeIdentificationMethod"
                    objDifference.ChangeIdentificationMethod = node.InnerText
            End Select
        Next

        Return objDifference
    End Function

    Private Shared Function getEolInformation(root As XmlNode) As Objects.EolInformation
        Dim objEOL As New Objects.EolInformation
        For Each attribute As XmlAttribute In root.Attributes
            Select Case attribute.Name
                Case "lastTimeBuyDate"
                    objEOL.LastTimeBuyDate = ConvertDatum(attribute.Value)
                Case "lastShipmentDate"
                    objEOL.LastShipmentDate = ConvertDatum(attribute.Value)
                ' Extensions also passes through ConvertDatum. A value IsDate accepts is
                ' reformatted, and any other value is kept verbatim.
                Case "extensions"
                    objEOL.Extensions = ConvertDatum(attribute.Value)
                Case "recall"
                    objEOL.Recall = attribute.Value
            End Select
        Next

        For Each node As XmlNode In root.ChildNodes
            Select Case node.Name
                Case "lastTimeBuyDate"
                    objEOL.LastTimeBuyDate = ConvertDatum(node.InnerText)
                Case "lastShipmentDate"
                    objEOL.LastShipmentDate = ConvertDatum(node.InnerText)
                Case "extensions"
                    objEOL.Extensions = ConvertDatum(node.InnerText)
                Case "recall"
                    objEOL.Recall = node.InnerText
            End Select
        Next

        Return objEOL
    End Function

    ''' <summary>
    ''' Each child element becomes one change, numbered in document order. Old and new values are
    ''' kept as text.
    ''' </summary>
    Private Shared Function getCauseOfChanges(root As XmlNode) As Objects.CauseOfChanges
        Dim listOfCauseOfChanges As New CauseOfChanges
        Dim id As Integer = 1
        For Each node As XmlNode In root.ChildNodes
            listOfCauseOfChanges.Add(getChange(node, id))
            id += 1
        Next
        Return listOfCauseOfChanges
    End Function

    Private Shared Function getChange(root As XmlNode, id As Integer) As Objects.Change
        Dim objChange As New Objects.Change
        objChange.ID = id
        For Each attribute As XmlAttribute In root.Attributes
            Select Case attribute.Name
                Case "type"
                    objChange.Type = attribute.Value
                Case "description"
                    objChange.Description = attribute.Value
                Case "oldValue"
                    objChange.OldValue = attribute.Value
                Case "newValue"
                    objChange.NewValue = attribute.Value
            End Select
        Next
        For Each node As XmlNode In root.ChildNodes
            Select Case node.Name
                Case "type"
                    objChange.Type = node.InnerText
                Case "description"
                    objChange.Description = node.InnerText
                Case "oldValue"
                    objChange.OldValue = node.InnerText
                Case "newValue"
                    objChange.NewValue = node.InnerText
            End Select
        Next

        Return objChange
    End Function

    ''' <summary>
    ''' Reads the separate attachment list. The folder for the attached files is fixed as the
    ''' Attachments subfolder of strTempPath.
    ''' </summary>
    Private Shared Function getAttachements(strTempPath As String) As Objects.Attachements
        Dim xml = XMLReader.getXmlNode(strTempPath & "attachments.xml")
        Dim objAttachements As New Objects.Attachements
        Dim id As Integer = 1
        ' Ends in a backslash so a file name can be appended directly. For example, "C:\Temp\pcn\"
        ' becomes "C:\Temp\pcn\Attachments\".
        objAttachements.FilePath = strTempPath & "Attachments\"
        ' Each child of the list root becomes one attachment with the next ID. The same
        ' expectation applies as for other lists: every child is an element.
        For Each node As XmlNode In xml.ChildNodes
            objAttachements.Add(getAttachement(node, id))
            id += 1
        Next
        Return objAttachements
    End Function

    Private Shared Function getAttachement(root As XmlNode, ID As Integer) As Objects.Attachement
        Dim objA As New Objects.Attachement
        objA.ID = ID
        For Each attribute As XmlAttribute In root.Attributes
            Select Case attribute.Name
                Case "type"
                    objA.Type = attribute.Value
                Case "filename"
                    objA.Filename = attribute.Value
                Case "fileDescription"
                    objA.FileDescription = attribute.Value
                Case "md5check"
                    objA.Md5check = attribute.Value
                Case "filesize"
                    objA.Filesize = attribute.Value
            End Select
        Next

        For Each node As XmlNode In root.ChildNodes
            Select Case node.Name
                Case "type"
                    objA.Type = node.InnerText
                Case "filename"
                    objA.Filename = node.InnerText
                Case "fileDescription"
                    objA.FileDescription = node.InnerText
                ' The checksum and size are stored as the strings found in the file. They are not
                ' converted here.
                Case "md5check"
                    objA.Md5check = node.InnerText
                Case "filesize"
                    objA.Filesize = node.InnerText
                ' An attachment link is only read as a nested element.
                Case "link"
                    objA.Link = getLink(node)
            End Select
        Next
        Return objA
    End Function

#End Region
End Class

End Namespace
