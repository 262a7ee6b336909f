''' <summary>
''' Holds one branch's customer, contact, activation, lock, status and message details as plain
''' read-write String properties with no validation or logic, so any value, including Nothing, is
''' stored exactly as assigned.
''' </summary>
Public Class InvoiceGroup
    Public Property branchid As String
    Public Property customerId As String
    Public Property customerName As String
    Public Property branchname As String
    Public Property branchaddress As String
    Public Property branchemail As String
    Public Property branchcontact As String
    Public Property branchanydesk As String
    Public Property branchserver As String
    Public Property branchclient As String
    Public Property branchtab As String
    Public Property branchlock As String
    Public Property branchactivationcode As String
    Public Property branchstatus As String
    Public Property branchmessage As String
End Class
