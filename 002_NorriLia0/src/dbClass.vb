' Wraps one SQL Server connection and one reusable stored-procedure command for the application's
' data access. The connection string is the first line of a text file in the startup folder, read
' once while the instance is built. Each query helper copies its parameters onto the shared
' command, opens the connection if it is closed, runs the named stored procedure and closes the
' connection in its Finally block, so calls on one instance must not overlap. Higher-level methods
' build parameter arrays and call the data-adapter or scalar helper. They then return the result,
' copy rows into ByRef outputs, or write rights and counter details into the shared MGeneral
' settings.
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports DevExpress.XtraBars
Imports NorriLia._0.clsBillPrint
Public Class dbClass
    ''' <summary>
    ''' The field initializer opens this reader before the constructor body runs, and the
    ''' constructor disposes it once the connection field below has taken its first line.
    ''' </summary>
    Private ReadOnly SCsrdr As New System.IO.StreamReader(Application.StartupPath + "/M_CONNECT.dll")
    ''' <summary>
    ''' Field initializers run in declaration order, so the reader already exists when ReadLine
    ''' supplies the connection string here.
    ''' </summary>
    Private conn As New SqlConnection(SCsrdr.ReadLine)

    Public Sub New()
        ' Constructor bodies run after all field initializers, so disposing the reader here comes
        ' after the connection string has been read.
        SCsrdr.Dispose()
    End Sub
    ''' <summary>
    ''' Every helper shares this one command and clears its Parameters before adding new ones;
    ''' otherwise parameters from the previous call would be sent again.
    ''' </summary>
    Dim cmd As New SqlCommand
    Dim ds As DataSet
    Dim da As New SqlDataAdapter
    ''' <summary>
    ''' _sqlDataAdapter replaces this with a fresh DataSet on each call, so a caller keeps its own
    ''' result object even after a later call.
    ''' </summary>
    Dim _dataset As New DataSet
    ''' <summary>
    ''' Receives messages from dbconnection and dbconnectioncls inside the helpers, kept apart from
    ''' the callers' ErrorMsg.
    ''' </summary>
    Dim errstr As String = String.Empty


    ''' <summary>
    ''' Closes the connection only when it is open; a connection that is already closed returns True
    ''' without change. Every helper calls this from its Finally block.
    ''' </summary>
    Public Function dbconnectioncls(ByRef ErrorMsg As String) As Boolean


        Try
            If conn.State = ConnectionState.Open Then
                conn.Close()
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Opens the connection only when it is closed, so a second call is harmless. On failure it
    ''' prefixes the message with fixed text and a line break, closes the connection and returns
    ''' False.
    ''' </summary>
    Public Function dbconnection(ByRef ErrorMsg As String) As Boolean
        Try

            If conn.State = ConnectionState.Closed Then
                conn.Open()
            End If

            Return True
        Catch ex As Exception
            ErrorMsg = "Server Connection Failed       " & Environment.NewLine & ex.Message
            conn.Close()
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Fills material rows for a transaction id, using the location held in MGeneral.G_LID; the
    ''' overload below takes the location explicitly. Any exception yields Nothing rather than a
    ''' message, so callers must test for Nothing.
    ''' </summary>
    Public Function GetMeterial(M_TRID As Integer, Optional ST As Integer = 0, Optional Qty As Decimal = 1) As DataSet
        Try
            Dim ds As New DataSet
            ' VB array bounds are upper indexes, so (3) gives four slots for the four parameters.
            Dim _Sqlparameter(3) As SqlParameter
            _Sqlparameter(0) = New SqlClient.SqlParameter("@M_TRID", M_TRID)
            _Sqlparameter(1) = New SqlClient.SqlParameter("@LID", MGeneral.G_LID)
            _Sqlparameter(2) = New SqlClient.SqlParameter("@ST", ST)
            _Sqlparameter(3) = New SqlClient.SqlParameter("@CrQty", Qty)
            ds = _sqlDataAdapter("GetMeterial", _Sqlparameter)
            Return ds
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Same as the overload above, but the caller supplies LID; passing MGeneral.G_LID gives the
    ''' same call as the first overload.
    ''' </summary>
    Public Function GetMeterial(M_TRID As Integer, LID As Integer, Optional ST As Integer = 0, Optional Qty As Decimal = 1) As DataSet
        Try
            Dim ds As New DataSet
            Dim _Sqlparameter(3) As SqlParameter
            _Sqlparameter(0) = New SqlClient.SqlParameter("@M_TRID", M_TRID)
            _Sqlparameter(1) = New SqlClient.SqlParameter("@LID", LID)
            _Sqlparameter(2) = New SqlClient.SqlParameter("@ST", ST)
            _Sqlparameter(3) = New SqlClient.SqlParameter("@CrQty", Qty)
            ds = _sqlDataAdapter("GetMeterial", _Sqlparameter)
            Return ds
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Fetches a ledger head's closing balance for the company in MGeneral.G_COID. When a row is
    ''' found, Value is the closeing column and the DR column joined by one space. When no rows come
    ''' back, it is set from the number 0.00, which converts to the string "0" with no side text.
    ''' </summary>
    Function GetHeaderClosingBal(ByRef ErrorMsg As String, ByRef Value As String, HeadID As String, ST As Integer) As Boolean
        Try
            Dim ds As New DataSet
            Dim _Sqlparameter(2) As SqlParameter
            _Sqlparameter(0) = New SqlParameter("@COID", MGeneral.G_COID)
            _Sqlparameter(1) = New SqlParameter("@HEAD_ID1", HeadID)
            _Sqlparameter(2) = New SqlParameter("@ST", ST)
            ds = _sqlDataAdapter("[LedgerClosingBal]", _Sqlparameter)

            ' Tables(0) must exist; if the procedure returns no result set the indexer throws, and
            ' the method returns False with that message.
            If ds.Tables(0).Rows.Count > 0 Then
                Value = ds.Tables(0).Rows(0)("closeing") & " " & ds.Tables(0).Rows(0)("DR")
            Else
                Value = 0.00
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Reads the first row of CustomerLastVisit for a customer code and returns True with the bill
    ''' number, date and day count. With no row it returns False, sets BillNo to Nothing, BillDate
    ''' to today, DayCount to 0 and ErrorMsg to "No Record.", so only the message separates this
    ''' case from a failed query.
    ''' </summary>
    Public Function GetCustomerLastVists(ByVal CustomerCode As String, ByRef BillNo As String, ByRef BillDate As Date, ByRef DayCount As Integer, ByRef ErrorMsg As String) As Boolean
        Try
            Dim ds As New DataSet
            Dim _Sqlparameter(0) As SqlParameter
            _Sqlparameter(0) = New SqlParameter("@S_Code", CustomerCode)
            ds = _sqlDataAdapter("CustomerLastVisit", _Sqlparameter)
            If ds.Tables(0).Rows.Count > 0 Then
                BillNo = ds.Tables(0).Rows(0)("BillNo")
                BillDate = ds.Tables(0).Rows(0)("BillDate")
                ' CInt rounds a fractional count to the nearest integer with ties to even, for
                ' example 2.5 becomes 2.
                DayCount = CInt(ds.Tables(0).Rows(0)("DayCount"))
                Return True
            Else
                BillNo = Nothing
                BillDate = Now.Date
                DayCount = 0
                ErrorMsg = "No Record."
                Return False
            End If

        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Looks up a material by barcode through GetGRNMaterial; any exception comes back as Nothing.
    ''' </summary>
    Public Function GetMeterialBarcode(MBarcode As String) As DataSet
        Try
            Dim ds As New DataSet
            Dim _Sqlparameter(0) As SqlParameter
            _Sqlparameter(0) = New SqlClient.SqlParameter("@MBarcode", MBarcode)
            ds = _sqlDataAdapter("GetGRNMaterial", _Sqlparameter)
            Return ds

        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Fetches one material by transaction id; any exception comes back as Nothing.
    ''' </summary>
    Public Function GetMeterial_ID(M_TRID As Integer) As DataSet
        Try
            Dim ds As New DataSet
            Dim _Sqlparameter(0) As SqlParameter
            _Sqlparameter(0) = New SqlClient.SqlParameter("@M_TRID", M_TRID)
            ds = _sqlDataAdapter("GetMaterial_ID", _Sqlparameter)
            Return ds

        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Loads the user's POS rights and counter details. The code reads rights rows from Tables(0)
    ''' and counter details from Tables(1).
    ''' </summary>
    Public Function POSUserRightsReading(ByVal USERID As String, ByRef ErrorMsg As String) As Boolean
        Try
            Dim ds As New DataSet
            Dim _Sqlparameter(1) As SqlParameter
            _Sqlparameter(0) = New SqlClient.SqlParameter("@USERID", USERID)
            _Sqlparameter(1) = New SqlClient.SqlParameter("@CounterID", MGeneral.POSSettings.CounterID)
            ds = _sqlDataAdapter("POSUSERRights", _Sqlparameter)
            Dim ReadHead As String = String.Empty
            Dim UserRights As Integer = 1
            ' When the counter table has no rows, CounterID becomes 0 and the counter name falls
            ' back to this machine's name.
            If ds.Tables(1) IsNot Nothing Then
                If ds.Tables(1).Rows.Count > 0 Then
                    ' The CounterID sent as a parameter is overwritten here by the value the
                    ' server returns.
                    MGeneral.POSSettings.CounterID = ds.Tables(1).Rows(0)("CounterID")
                    MGeneral.POSSettings.CounterName = ds.Tables(1).Rows(0)("CounterName")
                Else
                    MGeneral.POSSettings.CounterID = 0
                    MGeneral.POSSettings.CounterName = My.Computer.Name.ToString
                End If
            End If

            ' Menu names are lower-cased before matching, so "Sales Return" and "sales return"
            ' both set SalesReturn. Unknown names are ignored, and a right with no matching row
            ' keeps whatever value it had before.
            For Each d As DataRow In ds.Tables(0).Rows
                ReadHead = d("MenuName").ToString.ToLower
                UserRights = CInt(d("MenuRights"))
                Select Case ReadHead
                    Case "wholesales"
                        MGeneral.POSUserRights.Wholesales = UserRights
                    Case "manual rate"
                        MGeneral.POSUserRights.ManualRate = UserRights
                    Case "manual items"
                        MGeneral.POSUserRights.ManualItems = UserRights
                    Case "manual quantity"
                        MGeneral.POSUserRights.ManualQuantity = UserRights
                    Case "item delete"
                        MGeneral.POSUserRights.ItemsDelete = UserRights
                    Case "itemwise discount"
                        MGeneral.POSUserRights.ItemswiseDiscount = UserRights
                    Case "receipt"
                        MGeneral.POSUserRights.Receipt = UserRights
                    Case "counter expenses"
                        MGeneral.POSUserRights.CounterExpenses = UserRights
                    Case "open bill"
                        MGeneral.POSUserRights.OpenBill = UserRights
                    Case "possetting"
                        MGeneral.POSUserRights.POSsettings = UserRights
                    Case "addnew customer"
                        MGeneral.POSUserRights.AddNewCustomer = UserRights
                    Case "sales return"
                        MGeneral.POSUserRights.SalesReturn = UserRights
                    Case "sales"
                        MGeneral.POSUserRights.Sales = UserRights
                    Case "discount"
                        MGeneral.POSUserRights.Discount = UserRights
                    Case "sales update"
                        MGeneral.POSUserRights.SalesUpdate = UserRights
                    Case "credit sales"
                        MGeneral.POSUserRights.CreditSales = UserRights
                    Case "creditcard sales"
                        MGeneral.POSUserRights.CreditCardSales = UserRights
                    Case "billcancel"
                        MGeneral.POSUserRights.BillCancel = UserRights
                    Case "newbillclear"
                        MGeneral.POSUserRights.NewBillClear = UserRights

                End Select

            Next

            Return True

        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Runs a stored procedure that returns no rows; any exception makes it return False with the
    ''' message in ErrorMsg.
    ''' </summary>
    Public Function _ExecuteNonQuery(ByVal spName As String, ByVal _SqlParameter() As SqlClient.SqlParameter, ByRef ErrorMsg As String) As Boolean
        Try
            cmd.Parameters.Clear()
            If Not _SqlParameter Is Nothing Then

                For Each param As SqlParameter In _SqlParameter
                    cmd.Parameters.Add(param)

                Next
            End If
            ' A failed open is shown in a message box and execution continues; ExecuteNonQuery
            ' then throws, so the Catch returns False.
            If dbconnection(errstr) = False Then
                MessageBox.Show(errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            cmd.Connection = conn

            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = spName
            cmd.ExecuteNonQuery()
            Return True

        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        Finally
            ' The connection is closed whether the procedure succeeded or threw.
            If dbconnectioncls(errstr) = False Then
                MessageBox.Show(errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If


        End Try
    End Function
    ''' <summary>
    ''' Same as the overload above, but the exception message is dropped, so callers see only True
    ''' or False.
    ''' </summary>
    Public Function _ExecuteNonQuery(ByVal spName As String, ByVal _SqlParameter() As SqlClient.SqlParameter) As Boolean
        Try
            cmd.Parameters.Clear()
            If Not _SqlParameter Is Nothing Then

                For Each param As SqlParameter In _SqlParameter
                    cmd.Parameters.Add(param)

                Next
            End If
            If dbconnection(errstr) = False Then
                MessageBox.Show(errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            cmd.Connection = conn

            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = spName
            cmd.ExecuteNonQuery()
            Return True

        Catch ex As Exception

            Return False
        Finally
            If dbconnectioncls(errstr) = False Then
                MessageBox.Show(errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If


        End Try
    End Function


    ''' <summary>
    ''' Returns the first column of the first row as a string. Unlike the other helpers that catch
    ''' errors, this one rethrows them to the caller.
    ''' </summary>
    Public Function _ExecuteScalar(ByVal spName As String, ByVal _SqlParameter() As SqlClient.SqlParameter) As String
        Dim _outvalue As String
        Try
            cmd.Parameters.Clear()
            _outvalue = String.Empty
            If Not _SqlParameter Is Nothing Then

                For Each param As SqlParameter In _SqlParameter
                    cmd.Parameters.Add(param)
                Next
            End If


            If dbconnection(errstr) = False Then
                MessageBox.Show(errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            cmd.Connection = conn

            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = spName
            _outvalue = cmd.ExecuteScalar
            Return _outvalue

        Catch ex As Exception
            Throw ex
        Finally
            If dbconnectioncls(errstr) = False Then
                MessageBox.Show(errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If


        End Try
    End Function

    ''' <summary>
    ''' Fills one DataSet with every result set the procedure returns, in order, as Tables(0),
    ''' Tables(1) and so on; callers index those tables by position. Errors are rethrown.
    ''' </summary>
    Public Function _sqlDataAdapter(ByVal spname As String, ByVal _SqlParameter() As SqlClient.SqlParameter) As DataSet
        Try
            _dataset = New DataSet
            cmd.Parameters.Clear()
            If Not _SqlParameter Is Nothing Then

                For Each param As SqlParameter In _SqlParameter
                    cmd.Parameters.Add(param)

                Next
            End If
            If dbconnection(errstr) = False Then
                MessageBox.Show(errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            cmd.Connection = conn

            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = spname
            ' 300 seconds, ten times the SqlCommand default of 30, so long-running procedures are
            ' not cut off.
            cmd.CommandTimeout = 300
            da = New SqlDataAdapter(cmd)
            da.Fill(_dataset)

            Return _dataset

        Catch ex As Exception
            Throw ex
        Finally
            If dbconnectioncls(errstr) = False Then
                MessageBox.Show(errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End Try
    End Function

    ''' <summary>
    ''' Asks GetBillNoFormate for a header's bill-number format, with LID and COID defaulting to 0
    ''' when omitted. Exceptions rethrown by _ExecuteScalar are caught here and turned into Nothing.
    ''' </summary>
    Public Function GetBillFormat(ByVal Header As String, Optional _LID As Integer = 0, Optional _COID As Integer = 0) As String
        Try
            Dim _Value As String = String.Empty
            Dim _Sqlparameter(2) As SqlClient.SqlParameter
            _Sqlparameter(0) = New SqlClient.SqlParameter("@Header", Header)
            _Sqlparameter(1) = New SqlClient.SqlParameter("@LID", _LID)
            _Sqlparameter(2) = New SqlClient.SqlParameter("@COID", _COID)
            _Value = _ExecuteScalar("[GetBillNoFormate]", _Sqlparameter)
            Return _Value
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Key handler that forms can share: it closes the given form when Escape is pressed and
    ''' ignores every other key.
    ''' </summary>
    Public Sub _Escape(sender As System.Object, e As System.Windows.Forms.KeyEventArgs, mee As System.Windows.Forms.Form)
        If e.KeyCode = Keys.Escape Then mee.Close()
    End Sub

    ''' <summary>
    ''' Runs LoginCheck with the user, password, login status and this machine's name, and hands the
    ''' DataSet back through ds. True means only that the procedure ran, not that the credentials
    ''' matched, so callers must inspect ds.
    ''' </summary>
    Public Function LoginCheck(ByVal UserID As String, ByVal Pwd As String, ByRef ds As DataSet, loginstatus As Integer, ByRef ErrorMsg As String) As Boolean
        Try
            Dim _Sqlparameter(3) As SqlClient.SqlParameter
            _Sqlparameter(0) = New SqlClient.SqlParameter("@St_UserID", UserID)
            _Sqlparameter(1) = New SqlClient.SqlParameter("@St_Password", Pwd)
            _Sqlparameter(2) = New SqlClient.SqlParameter("@Loginstatus", loginstatus)
            _Sqlparameter(3) = New SqlClient.SqlParameter("@Sys_Name", My.Computer.Name.ToString)
            ds = _sqlDataAdapter("LoginCheck", _Sqlparameter)
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Password-only variant that sends the fixed user id "0" with the same other parameters.
    ''' </summary>
    Public Function LoginCheck(ByVal Pwd As String, ByRef ds As DataSet, loginstatus As Integer, ByRef ErrorMsg As String) As Boolean
        Try
            Dim _Sqlparameter(3) As SqlClient.SqlParameter
            _Sqlparameter(0) = New SqlClient.SqlParameter("@St_UserID", "0")
            _Sqlparameter(1) = New SqlClient.SqlParameter("@St_Password", Pwd)
            _Sqlparameter(2) = New SqlClient.SqlParameter("@Loginstatus", loginstatus)
            _Sqlparameter(3) = New SqlClient.SqlParameter("@Sys_Name", My.Computer.Name.ToString)
            ds = _sqlDataAdapter("LoginCheck", _Sqlparameter)
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads a bill's data in the configured regional language and passes it to
    ''' clsBillPrint.Bill2Print. The procedure must return at least four result sets, which are
    ''' renamed in order; fewer tables throw, and the method returns False.
    ''' </summary>
    Public Function PrintSelectedBill(ByVal Sal_ID As Integer, ByRef ErrorMsg As String) As Boolean
        Try
            Dim ds As New DataSet
            Dim _Sqlparameter(1) As SqlClient.SqlParameter
            _Sqlparameter(0) = New SqlClient.SqlParameter("@Sal_ID", Sal_ID)
            _Sqlparameter(1) = New SqlClient.SqlParameter("@Language", MGeneral.POSSettings.RegionalLanguage)
            ds = _sqlDataAdapter("[SelectedBillPrint]", _Sqlparameter)
            Dim clsprint As New clsBillPrint
            ds.Tables(0).TableName = "Sales_Master"
            ds.Tables(1).TableName = "Sales_Items"
            ds.Tables(2).TableName = "FreeItems"
            ds.Tables(3).TableName = "Customer"
            If clsprint.Bill2Print(ds, ErrorMsg) = False Then
                ErrorMsg = ErrorMsg
                Return False
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Serializes the table's rows into an XML string returned through XMLString; WriteXml to a
    ''' TextWriter without a mode writes no schema. A table whose TableName is empty makes WriteXml
    ''' throw, which returns False.
    ''' </summary>
    Function GetXMLfromDatatable(ByVal Table As DataTable, ByRef ErrorMsg As String, ByRef XMLString As String) As Boolean
        Try
            Dim dss As New IO.StringWriter
            Table.WriteXml(dss)
            XMLString = dss.ToString
            dss.Close()
            dss.Dispose()
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try

    End Function
End Class
''' <summary>
''' connectionString returns an empty string on every call.
''' </summary>
Public Class main
    Shared Function connectionString() As String
        Dim connString As String
        connString = ""
        Return (connString)
    End Function

End Class
