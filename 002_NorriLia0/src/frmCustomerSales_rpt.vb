''' <summary>
''' The "Customer Bill Report" window that the main menu's Customer Bill Report item opens. The
''' menu enables the customer box and the Search button after showing it.
''' </summary>
Public Class frmCustomerSales_rpt
End Class
