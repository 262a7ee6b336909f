''' <summary>
''' Amount calculations and their rounding settings (calc settings, frmSetting), and the POS
''' settings and pay-mode tables shared by the POS screens.
''' </summary>
Module MCaluation
    Public POSSettingsdt As DataTable
    Public dtpaymode As DataTable
    Public calcdt As DataTable
    Public calcpath As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "calcdt.xml")

    Public Enum RoundType
        DefaultValue = 0
        Round = 1
        W2 = 2
    End Enum

    ''' <summary>Percentage2Price: the percent of a value; Tax1_Value and Cash: what percent an amount is of a value.</summary>
    Public Enum Tax
        Percentage2Price = 0
        Tax1_Value = 1
        Cash = 2
    End Enum

    Public RoundType_ProfitPer As RoundType
    Public RoundType_ProfitRate As RoundType
    Public RoundType_DiscountRate As RoundType
    Public RoundType_DiscountPer As RoundType
    Public RoundType_SalesRate As RoundType

    ''' <summary>Reads calcdt from its file (columns in frmSetting's order); defaults when there is none.</summary>
    Public Function ReadCalcSettings(ByRef ErrorMsg As String) As Boolean
        Try
            calcdt = New DataTable("calcdt")
            For Each name In {"ProfitPer", "ProfitRate", "DiscountRate", "DiscountPer", "SalesRate"}
                calcdt.Columns.Add(name, GetType(Integer))
            Next
            If IO.File.Exists(calcpath) Then calcdt.ReadXml(calcpath)
            If calcdt.Rows.Count > 0 Then
                Dim r = calcdt.Rows(0)
                RoundType_ProfitPer = CInt(r(0))
                RoundType_ProfitRate = CInt(r(1))
                RoundType_DiscountRate = CInt(r(2))
                RoundType_DiscountPer = CInt(r(3))
                RoundType_SalesRate = CInt(r(4))
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    Public Function ConvertDecimal(ByVal value As Object) As Decimal
        If value Is Nothing OrElse IsDBNull(value) OrElse value.ToString().Trim() = "" Then Return 0D
        Return CDec(value)
    End Function

    Public Function Rounded(ByVal value As Decimal, ByVal round As RoundType) As Decimal
        Select Case round
            Case RoundType.Round
                Return Math.Round(value, 0, MidpointRounding.AwayFromZero)
            Case RoundType.W2
                Return Math.Round(value, 2, MidpointRounding.AwayFromZero)
            Case Else
                Return value
        End Select
    End Function

    Public Function CalPercentage(ByVal value As Decimal, ByVal percentOrAmount As Decimal, ByRef result As Decimal, ByVal mode As Tax, ByVal round As RoundType, ByRef ErrorMsg As String) As Boolean
        Try
            If mode = Tax.Percentage2Price Then
                result = Rounded(value * percentOrAmount / 100D, round)
            ElseIf value = 0 Then
                result = 0
            Else
                result = Rounded(percentOrAmount * 100D / value, round)
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Net purchase price of a rate with its tax: tax type 1 has the tax inside the rate, any other
    ''' adds it on top.
    ''' </summary>
    Public Sub SetPPNetPrice(ByVal rate As Decimal, Optional ByVal discount As Decimal = 0, Optional ByVal taxPercent As Decimal = 0, Optional ByVal taxType As Integer = 0, Optional ByRef netPrice As Decimal = 0, Optional ByVal round As RoundType = RoundType.DefaultValue, Optional ByRef taxValue As Decimal = 0)
        Dim basic = rate - discount
        If taxType = 1 Then
            taxValue = Rounded(basic - basic / (taxPercent / 100D + 1D), round)
            netPrice = Rounded(basic, round)
        Else
            taxValue = Rounded(basic * taxPercent / 100D, round)
            netPrice = Rounded(basic + taxValue, round)
        End If
    End Sub
End Module
