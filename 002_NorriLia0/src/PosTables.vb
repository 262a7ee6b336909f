''' <summary>
''' What the POS screens (Sale and SalesOrder) share: the tables they keep a bill in and the
''' customer pole. Both read and write the same files (Reports\Hold.xml, HoldMaster.xml,
''' POSRecentData.xml), so both build the same columns.
''' </summary>
Module PosTables

    ''' <summary>The bill lines: the 28 columns Rows.Add fills by position, then the others.</summary>
    Public Function BillLines() As DataTable
        Dim t As New DataTable
        t.TableName = "POS"
        t.Columns.Add("M_TRID", GetType(Integer))
        t.Columns.Add("MaterialName", GetType(String))
        t.Columns.Add("ShortName", GetType(String))
        t.Columns.Add("Barcode", GetType(String))
        t.Columns.Add("Batch", GetType(String))
        t.Columns.Add("STaxID", GetType(Integer))
        ' STaxAmt holds the tax percentage, which DiscountAddTax takes as TaxPerValue.
        t.Columns.Add("STaxAmt", GetType(Decimal)).DefaultValue = 0D
        t.Columns.Add("SaleDiscountamt", GetType(Decimal)).DefaultValue = 0D
        t.Columns.Add("DiscPer", GetType(Decimal)).DefaultValue = 0D
        t.Columns.Add("SalesRate", GetType(Decimal)).DefaultValue = 0D
        t.Columns.Add("Quantity", GetType(Decimal)).DefaultValue = 0D
        t.Columns.Add("TotalSales", GetType(Decimal)).DefaultValue = 0D
        t.Columns.Add("MRP", GetType(Decimal)).DefaultValue = 0D
        t.Columns.Add("SalesManID", GetType(Integer))
        t.Columns.Add("Unit", GetType(String))
        t.Columns.Add("Sal_Status", GetType(String))
        ' Rate keeps the rate the item was added at, while SalesRate is recalculated.
        t.Columns.Add("Rate", GetType(Decimal)).DefaultValue = 0D
        t.Columns.Add("S_Quantity", GetType(Decimal)).DefaultValue = 0D
        t.Columns.Add("FixedPrice", GetType(Decimal)).DefaultValue = 0D
        t.Columns.Add("TaxType", GetType(Integer)).DefaultValue = 0
        t.Columns.Add("DisType", GetType(String))
        t.Columns.Add("TotalDisValue", GetType(Decimal)).DefaultValue = 0D
        t.Columns.Add("TotalTaxValue", GetType(Decimal)).DefaultValue = 0D
        t.Columns.Add("SNo", GetType(Integer)).DefaultValue = 0
        ' AddMaterial writes 0 for the line just added and sets every older line to 1.
        t.Columns.Add("Order", GetType(Integer)).DefaultValue = 1
        ' Salit_ID 0 is a line not yet stored on the bill.
        t.Columns.Add("Salit_ID", GetType(Integer)).DefaultValue = 0
        ' Delete 2 marks a loaded line, which needs the admin password to be deleted.
        t.Columns.Add("Delete", GetType(Integer)).DefaultValue = 0
        t.Columns.Add("CostPrice", GetType(Decimal)).DefaultValue = 0D
        ' The columns below are not given by Rows.Add. A_ID numbers the lines in the
        ' order they were added; the grid sorts on it and SNo follows it.
        t.Columns.Add("A_ID", GetType(Integer)).AutoIncrement = True
        t.Columns.Add("Rno", GetType(Integer)).DefaultValue = 0
        t.Columns.Add("ItemID", GetType(Integer)).DefaultValue = 0
        t.Columns.Add("M_GrpCode", GetType(String))
        t.Columns.Add("CashCounterID", GetType(Integer)).DefaultValue = MGeneral.CashCounterID
        ' Computed columns come last so that positional values never reach them. They give
        ' the other names the code reads for the same values.
        t.Columns.Add("AID", GetType(Integer), "A_ID")
        t.Columns.Add("SalitID", GetType(Integer), "Salit_ID")
        t.Columns.Add("MNo", GetType(Integer), "M_TRID")
        t.Columns.Add("OSta", GetType(String), "Sal_Status")
        Return t
    End Function

    ''' <summary>The free items of the bill.</summary>
    Public Function FreeItems() As DataTable
        Dim t As New DataTable
        t.TableName = "Free"
        t.Columns.Add("GetM_TRID", GetType(Integer))
        t.Columns.Add("FLIS", GetType(Integer))
        t.Columns.Add("Qty", GetType(Decimal)).DefaultValue = 0D
        t.Columns.Add("M_TRID", GetType(Integer))
        ' SF_ID 0 is a free item not yet stored on the bill.
        t.Columns.Add("SF_ID", GetType(Integer)).DefaultValue = 0
        Return t
    End Function

    ''' <summary>One row per held bill, added as (NetAmount, CUSID); ID is numbered from 1 as HoldID 0 means none.</summary>
    Public Function HeldBills() As DataTable
        Dim t As New DataTable
        t.TableName = "HoldMaster"
        t.Columns.Add("NetAmount", GetType(Decimal)).DefaultValue = 0D
        t.Columns.Add("CUSID", GetType(String))
        With t.Columns.Add("ID", GetType(Integer))
            .AutoIncrement = True
            .AutoIncrementSeed = 1
        End With
        t.Columns.Add("HoldID", GetType(Integer), "ID")
        Return t
    End Function

    ' The customer display (pole) on a POS screen's serial port.

    ''' <summary>
    ''' Opens the customer display's serial port if it is not open yet.
    ''' </summary>
    Public Function CustomerPoleOpen(ByVal port As IO.Ports.SerialPort, ByRef ErrorMsg As String) As Boolean
        Try
            If Not port.IsOpen Then
                ' The pole's port is the one saved in COMSettings.xml (frmcustomerpole).
                Dim name = COMSettings().Rows(0)("PolePort").ToString()
                If name <> "" Then port.PortName = name
                ' A display that stops taking data must not hold up the bill.
                port.WriteTimeout = 500
                port.Open()
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Clears the two-line display (form feed, 0x0C) and writes each text padded or cut to the
    ''' display's 20 characters, so the second text starts on the second line.
    ''' </summary>
    Public Function SetCustomerPole(ByVal port As IO.Ports.SerialPort, ByVal line1 As String, ByVal line2 As String, ByRef ErrorMsg As String) As Boolean
        Try
            If Not port.IsOpen Then
                ErrorMsg = "The customer pole is not open."
                Return False
            End If
            port.Write(Chr(12))
            port.Write((line1 & Space(20)).Substring(0, 20))
            port.Write((line2 & Space(20)).Substring(0, 20))
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    Public Sub CustomerPoleClose(ByVal port As IO.Ports.SerialPort, ByRef ErrorMsg As String)
        Try
            If port.IsOpen Then port.Close()
        Catch ex As Exception
            ErrorMsg = ex.Message
        End Try
    End Sub

    ' The serial devices' settings, kept in COMSettings.xml beside the program.

    Private Function COMSettingsFile() As String
        Return IO.Path.Combine(MGeneral.AppPath, "COMSettings.xml")
    End Function

    ''' <summary>
    ''' The one row of COMSettings.xml: Startup (the scale: "A" it sends the weight, "M" the weight is
    ''' typed, "D" the weighing items are hidden), WeightPort (the scale's serial port) and PolePort
    ''' (the customer pole's). Sale and SalesOrder read the file at load; without it, "M" and no ports.
    ''' </summary>
    Public Function COMSettings() As DataTable
        Dim t As New DataTable("COMSettings")
        t.Columns.Add("Startup", GetType(String))
        t.Columns.Add("WeightPort", GetType(String))
        t.Columns.Add("PolePort", GetType(String))
        If IO.File.Exists(COMSettingsFile()) Then t.ReadXml(COMSettingsFile())
        If t.Rows.Count = 0 Then t.Rows.Add("M", "", "")
        Return t
    End Function

    ''' <summary>Writes the settings with their schema, as DataTable.ReadXml in Sale and SalesOrder needs.</summary>
    Public Sub SaveCOMSettings(ByVal settings As DataTable)
        settings.WriteXml(COMSettingsFile(), XmlWriteMode.WriteSchema)
    End Sub
End Module
