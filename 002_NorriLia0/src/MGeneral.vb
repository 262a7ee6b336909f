Imports Microsoft.Win32
Imports System.Data.SqlClient

''' <summary>
''' The shop program's shared state: the logged-in user, company and location, the POS settings
''' and user rights read at start, and the settings files beside the program.
''' </summary>
Module MGeneral
    Public Version As String = "Mypos Ver " & My.Application.Info.Version.ToString()
    ''' <summary>
    ''' SettingsFile, and so every settings XML file, is resolved against the program's own
    ''' directory rather than the working directory.
    ''' </summary>
    Public AppPath As String = AppDomain.CurrentDomain.BaseDirectory

    ''' <summary>
    ''' The POS login fills G_UserID from the typed ID and G_StID and G_UserName from the first row
    ''' LoginCheck returns; the next login overwrites them.
    ''' </summary>
    Public G_UserID As String
    Public G_UserName As String
    Public G_StID As Integer
    Public G_COID As Integer
    ''' <summary>
    ''' AdmApply sets G_LID from the "LID" admin setting only when that caption exists.
    ''' </summary>
    Public G_LID As Integer
    Public G_HeaderID As Object
    Public G_StaffNoneID As Integer
    Public G_TaxNoneID As Integer
    Public G_M_TRID As Integer
    Public G_RefID As Object
    Public G_GRNNo As Object
    Public G_BarcodeName As String
    Public G_SalID As Integer
    Public G_Qty As Decimal
    Public G_Barcode As String
    Public G_BankID As Object
    Public G_SuspID As Integer
    ''' <summary>
    ''' _checkCouterRegister replaces the machine name with the database's counter name, and only
    ''' after the counter is found active.
    ''' </summary>
    Public G_CounterName As String = Environment.MachineName
    Public GMN_ID As Integer
    Public POSCaption As String
    Public isTrial As Boolean
    Public exeStatus As Integer
    Public Columntype As Integer
    ''' <summary>
    ''' BillLines copies this value into a column default when the table is built, so a later change
    ''' only reaches bill tables built afterwards.
    ''' </summary>
    Public CashCounterID As Integer
    Public AccountName As String

    Public Enum PrinterType
        Dotmatrix = 0
        Thermal = 1
    End Enum
    ''' <summary>
    ''' ReadPOSSettings converts the stored "PrinterType" number straight to this enum, so 0 gives
    ''' Dotmatrix and 1 gives Thermal.
    ''' </summary>
    Public _PrinterType As PrinterType = PrinterType.Dotmatrix

    Public Enum GiveAmt
        YES = 0
        NO = 1
    End Enum
    ''' <summary>
    ''' ReadPOSSettings maps a stored "GivenAmt" of 0 to YES and any other number to NO.
    ''' </summary>
    Public _GiveAmt As GiveAmt = GiveAmt.YES

    ''' <summary>
    ''' ReadPOSSettings converts "SalesManWindow" directly, so a stored 0, 1 or 2 selects
    ''' SaveonBill, Eachitem or None.
    ''' </summary>
    Public Enum SalesManSelection
        SaveonBill = 0
        Eachitem = 1
        None = 2
    End Enum

    Public Enum RoundingType
        No = 0
        Yes = 1
    End Enum

    Public Enum Rights
        No = 0
        Yes = 1
    End Enum

    ''' <summary>Whether a bill line may only be deleted with the admin password.</summary>
    Public Enum Delete
        ''' <summary>
        ''' Yes is 2, the same number BillLines' Delete column holds for a loaded line that needs
        ''' the admin password to be deleted.
        ''' </summary>
        No = 0
        Yes = 2
    End Enum

    Public Enum AdminPassMode
        ItemDelete
        CashDrawer
    End Enum

    Public Structure M_Details
        Public Shared _appPath As String = AppDomain.CurrentDomain.BaseDirectory
        ''' <summary>
        ''' Shared fields are initialised on the structure's first use, so the LogPath value under
        ''' the current user's SOFTWARE\POSAPP key is read once then.
        ''' </summary>
        Public Shared _logpath As String = Registry.CurrentUser.OpenSubKey("SOFTWARE").OpenSubKey("POSAPP").GetValue("LogPath")
    End Structure

    ''' <summary>This counter as 001 registered it (LayOut\SerSettings.xml).</summary>
    Public Structure RegistrationDetails
        ''' <summary>
        ''' Until these are filled, _localPcname cannot equal this machine's name, so
        ''' _checkCouterRegister fails.
        ''' </summary>
        Public Shared _activeId As String = ""
        Public Shared _webId As String = ""
        Public Shared _localPcname As String = ""
        Public Shared _serverClient As String = ""
        Public Shared _counterName As String = ""
        Public Shared _counterActive As String = ""
    End Structure

    Public Structure POSSettings
        Public Shared AccountType As Integer
        Public Shared ProductCodeVSName As Integer
        Public Shared POSFindMode As Integer
        Public Shared RegionalLanguage As Integer
        ''' <summary>
        ''' ReadPOSSettings overwrites only captions it finds, so these initial values stay in force
        ''' for any caption missing from POSSettingsdt.xml.
        ''' </summary>
        Public Shared PrintOnOff As Integer = 1
        Public Shared DefaultPrinterName As String = ""
        Public Shared PrinterDialog As Boolean
        Public Shared CounterName As String = Environment.MachineName
        Public Shared CounterID As Integer
        Public Shared RoundOff As RoundingType = RoundingType.Yes
        Public Shared MultiBilling As Integer = 1
        Public Shared SalesManWindow As SalesManSelection = SalesManSelection.None
        Public Shared CustomerSelectionWindow As Boolean
        Public Shared CustomerAutoCode As Integer
        Public Shared HomeDeliveryPaymode As Integer
        Public Shared ShowDoubleMRP As Integer
        Public Shared BarcodeSplit As Boolean
        Public Shared BarcodeSplitChar As String = ""
        Public Shared BarcodeSplitStartEnd As Integer
    End Structure

    ''' <summary>POS rights of the logged-in user (dbClass.POSUserRightsReading).</summary>
    Public Structure POSUserRights
        Public Shared Wholesales As Integer
        Public Shared ManualRate As Integer
        Public Shared ManualItems As Integer
        Public Shared ManualQuantity As Integer
        Public Shared ItemsDelete As Integer
        Public Shared ItemswiseDiscount As Integer
        Public Shared Receipt As Integer
        Public Shared CounterExpenses As Integer
        Public Shared OpenBill As Integer
        Public Shared CreditSales As Integer
        Public Shared CreditCardSales As Integer
        Public Shared Discount As Integer
        Public Shared SalesReturn As Integer
        Public Shared SalesUpdate As Integer
        Public Shared Sales As Integer
        Public Shared NewBillClear As Integer
        Public Shared BillCancel As Integer
        Public Shared AddNewCustomer As Integer
        Public Shared POSsettings As Integer
    End Structure

    Public Structure AppSettings
        ''' <summary>
        ''' AdmApply recomputes this: True when "PPaymode" is missing or "CA", False for any other
        ''' value.
        ''' </summary>
        Public Shared PurchaseDefaultPaymode As Boolean = True
        Public Shared CustomerAutoCode As Integer
        Public Shared ItemDeleteReason As String = ""
        Public Shared ACType As Integer
        Public Shared Flag As Boolean
    End Structure

    ''' <summary>The bill a ledger line is adjusted against (frmmethodofadj).</summary>
    Public Structure AccountsSettings
        Public Shared MethodID As Integer
        Public Shared BillNo As String
        Public Shared BILLID As Integer
        Public Shared BillAmt As Decimal
        Public Shared BillType As String
    End Structure

    Public Structure _GlobalSettings
        Public Shared _SalesMethod As String = "SS"
        Public Shared _ShopName As String = ""
        Public Shared _ItemMount As Boolean
    End Structure

    Public Structure CustomerDisplaySettings
        Public Shared Startup As Integer
    End Structure

    ''' <summary>What frmKeypad hands back: whether a number was accepted, and the number.</summary>
    Public Structure _functionKey
        ''' <summary>
        ''' mkeynostatus tells the caller whether MKeyQtyAmt holds an accepted number; MKeyQtyAmt
        ''' alone cannot tell an accepted zero from a cancelled keypad.
        ''' </summary>
        Public Shared mkeynostatus As Boolean
        Public Shared MKeyQtyAmt As Decimal
    End Structure

    ''' <summary>Admin settings (Caption/Value rows) kept in Admsettingsdt.xml beside the program.</summary>
    Public Admsettingsdt As DataTable

    ''' <summary>
    ''' A table name maps to its file beside the program: "Admsettingsdt" becomes AppPath joined
    ''' with "Admsettingsdt.xml". UpdateTable uses the table's own name, so a table saves back to
    ''' its source file only if it keeps that name.
    ''' </summary>
    Private Function SettingsFile(ByVal name As String) As String
        Return IO.Path.Combine(AppPath, name & ".xml")
    End Function

    ''' <summary>
    ''' Without the file the table is empty, so every Setting lookup returns Nothing and callers
    ''' keep their defaults.
    ''' </summary>
    Private Function CaptionValueTable(ByVal name As String) As DataTable
        Dim dt As New DataTable(name)
        dt.Columns.Add("Caption", GetType(String))
        dt.Columns.Add("Value", GetType(String))
        ' Rows that UpdateTable adds with only Caption and Value take their ID from this counter.
        dt.Columns.Add("ID", GetType(Integer)).AutoIncrement = True
        dt.Columns("ID").AutoIncrementSeed = 1
        If IO.File.Exists(SettingsFile(name)) Then dt.ReadXml(SettingsFile(name))
        Return dt
    End Function

    ''' <summary>
    ''' Takes the first row whose Caption equals the name. A missing row and a DBNull value both
    ''' give Nothing, which callers use to tell "not set" from a stored empty string.
    ''' </summary>
    Private Function Setting(ByVal dt As DataTable, ByVal caption As String) As String
        Dim row = dt.AsEnumerable().FirstOrDefault(Function(r) r("Caption").ToString() = caption)
        Return If(row Is Nothing OrElse IsDBNull(row("Value")), Nothing, row("Value").ToString())
    End Function

    ''' <summary>Sets one Caption/Value row (added when missing) and saves the table's file.</summary>
    Public Function UpdateTable(ByVal dt As DataTable, ByVal caption As String, ByVal value As Object, ByRef ErrorMsg As String) As Boolean
        ' The whole file is rewritten after each single change. A failure returns False with
        ' ErrorMsg set, and by then the in-memory row has already been changed.
        Try
            Dim row = dt.AsEnumerable().FirstOrDefault(Function(r) r("Caption").ToString() = caption)
            If row Is Nothing Then
                ' Rows.Add by position fills Caption and Value; Convert.ToString turns a Nothing
                ' value into an empty string.
                dt.Rows.Add(caption, Convert.ToString(value))
            Else
                row("Value") = Convert.ToString(value)
            End If
            ' The file carries its schema, so the column types are written out alongside the rows.
            dt.WriteXml(SettingsFile(dt.TableName), XmlWriteMode.WriteSchema)
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    Public Function UpdateTablePOSSettings(ByVal dt As DataTable, ByVal caption As String, ByVal value As Object, ByRef ErrorMsg As String) As Boolean
        ' POS settings use the same Caption/Value layout and file naming, so the general update
        ' serves them unchanged.
        Return UpdateTable(dt, caption, value, ErrorMsg)
    End Function

    ''' <summary>Reads the admin settings and applies them to AppSettings.</summary>
    Public Function AdmApply(ByRef ErrorMsg As String) As Boolean
        ' Each call reloads the file and replaces Admsettingsdt. Steps run in order: if
        ' "CustomerAutoCode" holds "abc", CInt throws and False is returned, but
        ' PurchaseDefaultPaymode has already been updated and G_LID is left as it was.
        Try
            Admsettingsdt = CaptionValueTable("Admsettingsdt")
            Dim paymode = Setting(Admsettingsdt, "PPaymode")
            AppSettings.PurchaseDefaultPaymode = paymode Is Nothing OrElse paymode = "CA"
            Dim autoCode = Setting(Admsettingsdt, "CustomerAutoCode")
            If autoCode IsNot Nothing Then AppSettings.CustomerAutoCode = CInt(autoCode)
            Dim lid = Setting(Admsettingsdt, "LID")
            If lid IsNot Nothing Then G_LID = CInt(lid)
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>Reads the POS settings that frmPOSSettings saved (POSSettingsdt.xml) into POSSettings.</summary>
    Public Function ReadPOSSettings(ByVal ds As DataSet, ByVal dt As DataTable, ByRef ErrorMsg As String) As Boolean
        ' Captions are applied one by one in this order. The first value that CInt or CBool cannot
        ' convert ends the read with False, and the settings after it keep their previous values.
        Try
            MCaluation.POSSettingsdt = CaptionValueTable("POSSettingsdt")
            Dim s = MCaluation.POSSettingsdt
            Dim v As String
            ' The integer is converted implicitly to the enum, so a stored 1 selects Thermal.
            v = Setting(s, "PrinterType") : If v IsNot Nothing Then _PrinterType = CInt(v)
            v = Setting(s, "GivenAmt") : If v IsNot Nothing Then _GiveAmt = If(CInt(v) = 0, GiveAmt.YES, GiveAmt.NO)
            ' CustomerWindow, and PrinterDialog below, are inverted: a stored 0 means True and any
            ' other number means False.
            v = Setting(s, "CustomerWindow") : If v IsNot Nothing Then POSSettings.CustomerSelectionWindow = CInt(v) = 0
            v = Setting(s, "SalesManWindow") : If v IsNot Nothing Then POSSettings.SalesManWindow = CInt(v)
            v = Setting(s, "PrinterDialog") : If v IsNot Nothing Then POSSettings.PrinterDialog = CInt(v) = 0
            v = Setting(s, "DefaultPrinterName") : If v IsNot Nothing Then POSSettings.DefaultPrinterName = v
            v = Setting(s, "POSFindMode") : If v IsNot Nothing Then POSSettings.POSFindMode = CInt(v)
            v = Setting(s, "MultiBilling") : If v IsNot Nothing Then POSSettings.MultiBilling = CInt(v)
            v = Setting(s, "CustomerAutoCode") : If v IsNot Nothing Then POSSettings.CustomerAutoCode = CInt(v)
            v = Setting(s, "RegionalLanguage") : If v IsNot Nothing Then POSSettings.RegionalLanguage = CInt(v)
            ' CBool accepts "True"/"False" as well as numeric text, where "0" gives False.
            v = Setting(s, "BarcodeSplit") : If v IsNot Nothing Then POSSettings.BarcodeSplit = CBool(v)
            v = Setting(s, "BarcodeSplitChar") : If v IsNot Nothing Then POSSettings.BarcodeSplitChar = v
            v = Setting(s, "BarcodeSplitStartEnd") : If v IsNot Nothing Then POSSettings.BarcodeSplitStartEnd = CInt(v)
            v = Setting(s, "HomeDeliveryPaymode") : If v IsNot Nothing Then POSSettings.HomeDeliveryPaymode = CInt(v)
            ' CounterID alone also skips an empty string, which keeps the previous ID instead of
            ' ending the read on CInt("").
            v = Setting(s, "CounterID") : If v IsNot Nothing AndAlso v <> "" Then POSSettings.CounterID = CInt(v)
            v = Setting(s, "PrintOnOff") : If v IsNot Nothing Then POSSettings.PrintOnOff = CInt(v)
            v = Setting(s, "ProductCodeVSName") : If v IsNot Nothing Then POSSettings.ProductCodeVSName = CInt(v)
            v = Setting(s, "RoundOff") : If v IsNot Nothing Then POSSettings.RoundOff = CInt(v)
            v = Setting(s, "ShowDoubleMRP") : If v IsNot Nothing Then POSSettings.ShowDoubleMRP = CInt(v)
            v = Setting(s, "AccountType") : If v IsNot Nothing Then POSSettings.AccountType = CInt(v)
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>Creates the empty pay-mode split of the bill that frmPOSPayMode fills.</summary>
    Public Function dtpaymodecreation(ByRef ErrorMsg As String) As Boolean
        ' Each call replaces MCaluation.dtpaymode with a new empty table, so rows in the old table
        ' are no longer reachable through it.
        Try
            MCaluation.dtpaymode = New DataTable("dtpaymode")
            MCaluation.dtpaymode.Columns.Add("PType", GetType(String))
            MCaluation.dtpaymode.Columns.Add("PaymodeType", GetType(String))
            MCaluation.dtpaymode.Columns.Add("Amt", GetType(Decimal))
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>Reads the calc (rounding) settings; False when they can't be read.</summary>
    Public Function TableCreation() As Boolean
        ' The literal argument discards whatever error text ReadCalcSettings sets; TableCreate
        ' returns that text to its caller.
        Return MCaluation.ReadCalcSettings("")
    End Function

    Public Function TableCreate(ByRef ErrorMsg As String) As Boolean
        Return MCaluation.ReadCalcSettings(ErrorMsg)
    End Function

    ''' <summary>
    ''' Splits typed text into quantity and code at the split character (qty*code, or code*qty when
    ''' the quantity is set to stand at the end). Text without it keeps the quantity the caller
    ''' holds (1, or a star item's typed quantity).
    ''' </summary>
    Public Sub SplitManualQty(ByVal search As String, ByRef qty As Decimal, ByRef barcode As String)
        ' An empty split setting falls back to "*".
        Dim sep = If(String.IsNullOrEmpty(POSSettings.BarcodeSplitChar), "*", POSSettings.BarcodeSplitChar)
        Dim at = search.IndexOf(sep, StringComparison.Ordinal)
        ' The trimmed whole text is the barcode when no separator exists, and in that case qty is
        ' left untouched.
        barcode = search.Trim()
        If at < 0 Then Return
        Dim first = search.Substring(0, at).Trim(), last = search.Substring(at + sep.Length).Trim()
        ' With "*" and BarcodeSplitStartEnd 0, "3*8901" gives qty 3 and barcode "8901"; with 1,
        ' "8901*3" gives the same pair. Val reads only a leading number.
        If POSSettings.BarcodeSplitStartEnd = 1 Then
            barcode = first : qty = Val(last)
        Else
            qty = Val(first) : barcode = last
        End If
        ' An empty or non-numeric side makes Val return 0, which becomes 1; a negative number is
        ' kept.
        If qty = 0 Then qty = 1
    End Sub

    ''' <summary>
    ''' A weighed item's label (EAN-13 starting "21"): item code in digits 3-7, weight in grams in
    ''' digits 8-12. The rate stays as it is.
    ''' </summary>
    Public Sub SplitManualWeight(ByVal search As String, ByRef qty As Decimal, ByRef barcode As String, ByRef rate As Decimal)
        ' Texts shorter than 12 characters fall back to the quantity split. Only length is tested
        ' here; the first two characters are never examined.
        If search.Length < 12 Then
            SplitManualQty(search, qty, barcode)
            Return
        End If
        ' For "211234501500" plus a check digit, the code is "12345" and the grams "01500" give
        ' qty 1500 / 1000 = 1.5.
        barcode = search.Substring(2, 5)
        qty = CDec(Val(search.Substring(7, 5))) / 1000D
    End Sub

    ''' <summary>A view of the table: Mono's DataTableExtensions.AsDataView is "not supported on this platform".</summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Function AsDataView(ByVal table As DataTable) As DataView
        ' The view reads the table's rows live, so rows added or changed later appear in it.
        Return New DataView(table)
    End Function

    ''' <summary>A view of the rows a query kept (a copy of them), for the same reason.</summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Function AsDataView(ByVal rows As EnumerableRowCollection(Of DataRow)) As DataView
        ' CopyToDataTable throws when the query kept no rows, and edits made through this view
        ' never reach the source table.
        Return New DataView(rows.CopyToDataTable())
    End Function

    ''' <summary>An image as PNG bytes for an image column; Nothing gives Nothing.</summary>
    Public Function img2byte(ByVal img As Image, ByRef ErrorMsg As String) As Byte()
        If img Is Nothing Then Return Nothing
        Using ms As New IO.MemoryStream
            ' Every image is encoded as PNG, whatever format it was loaded from.
            img.Save(ms, Imaging.ImageFormat.Png)
            Return ms.ToArray()
        End Using
    End Function

    Public Function CheckForInternetConnection() As Boolean
        Try
            Dim request = Net.WebRequest.Create("https://crm.posvendor.example/")
            ' Any response within 3 seconds counts as connected; a timeout, name-lookup failure or
            ' error HTTP status makes GetResponse throw, giving False.
            request.Timeout = 3000
            ' Disposing the response releases the connection before the method returns.
            Using request.GetResponse()
                Return True
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>Asks the CRM server whether this branch is still active; a refusal changes nothing.</summary>
    Public Sub webCheckActive()
        Try
            ' Registry.GetValue returns Nothing when the key or value is missing.
            Dim webId = Registry.GetValue("HKEY_CURRENT_USER\Software\POSAPP", "WebId", Nothing)
            Using client As New Net.WebClient
                ' The reply text is never read, so only a failure has an effect, and it is written
                ' to the error log rather than raised.
                client.DownloadString("https://crm.posvendor.example/model/webcrm.php?WebCrmRequest=200&restid=" & Convert.ToString(webId))
            End Using
        Catch ex As Exception
            Dim log As New eventlogs
            log.WriteErroLog(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This machine must be the counter 001 registered (LayOut\SerSettings.xml) and that counter
    ''' must be active in the database.
    ''' </summary>
    Public Function _checkCouterRegister(ByRef ErrorMsg As String) As Boolean
        Try
            ' The registered name must match this machine's name, ignoring case, before the
            ' database is queried at all.
            If Not String.Equals(RegistrationDetails._localPcname, Environment.MachineName, StringComparison.OrdinalIgnoreCase) Then
                ErrorMsg = "This counter is not registered. Register it with the activation tool."
                Return False
            End If
            Dim db As New dbClass
            Dim ds = db._sqlDataAdapter("sp_counterselect", {New SqlParameter("@CounterSystemName", Environment.MachineName)})
            ' No row and a CounterActiveStatus of 0 both fail with the same message.
            If ds.Tables(0).Rows.Count = 0 OrElse CInt(ds.Tables(0).Rows(0)("CounterActiveStatus")) = 0 Then
                ErrorMsg = "This counter is not active."
                Return False
            End If
            ' G_CounterName changes only when both checks pass.
            G_CounterName = ds.Tables(0).Rows(0)("CounterName").ToString()
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>The text as a literal inside a DataView RowFilter LIKE pattern: wildcards and brackets bracketed, single quotes doubled.</summary>
    Public Function EscapeLikeValue(ByVal value As Object) As String
        ' The result goes inside a quoted LIKE pattern: "50% off's" becomes "50[%] off''s", and
        ' "a*b" becomes "a[*]b", so these characters match literally.
        Dim sb As New System.Text.StringBuilder()
        For Each c As Char In Convert.ToString(value)
            Select Case c
                Case "["c, "]"c, "*"c, "%"c
                    sb.Append("[").Append(c).Append("]")
                Case "'"c
                    sb.Append("''")
                Case Else
                    sb.Append(c)
            End Select
        Next
        Return sb.ToString()
    End Function
End Module
