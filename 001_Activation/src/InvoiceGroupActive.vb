''' <summary>
''' Carries one activation record as ten String properties, with even the register date and active
''' value held as text, and no parsing or checks on any of them.
''' </summary>
Public Class InvoiceGroupActive
    Public Property dba_id As String
    Public Property dba_bid As String
    Public Property dba_systemname As String
    Public Property dba_systemtype As String
    Public Property dba_licentype As String
    Public Property dba_registerdate As String
    Public Property dba_hddid As String
    Public Property dba_countername As String
    Public Property dba_orderno As String
    Public Property dba_active As String
End Class
