Imports Microsoft.Win32

Namespace Global.TssRegOpe
    ''' <summary>
    ''' 製品情報（バージョン・ライセンス・初回起動日・期限通知）のレジストリー操作
    ''' </summary>
    Public Class TssRegOpe
        ''' <summary>
        ''' Trial length in days when no usable license code is registered.
        ''' </summary>
        Private Const TrialDays As Integer = 30

        ''' <summary>
        ''' CreateSubKey opens the key under the current user or creates it, so even a read leaves
        ''' the key in place.
        ''' </summary>
        Private Function RegKey(ByVal ProductName As String) As RegistryKey
            Return Registry.CurrentUser.CreateSubKey("Software\Fenvibex\" & ProductName)
        End Function

        Private Function GetValue(ByVal ProductName As String, ByVal Name As String) As String
            Using key As RegistryKey = RegKey(ProductName)
                ' A missing value comes back as "", and CStr turns a non-string registry value
                ' into text.
                Return CStr(key.GetValue(Name, ""))
            End Using
        End Function

        Private Sub SetValue(ByVal ProductName As String, ByVal Name As String, ByVal Value As String)
            Using key As RegistryKey = RegKey(ProductName)
                key.SetValue(Name, Value)
            End Using
        End Sub

        Public Sub GetTssRegAll(ByVal ProductName As String, ByRef RegVersion As String, ByRef RegLicenseInfo As String, ByRef RegFirstDate As Integer)
            RegVersion = GetValue(ProductName, "Version")
            RegLicenseInfo = GetValue(ProductName, "LicenseInfo")
            ' A missing or non-numeric FirstDate leaves RegFirstDate at 0, because TryParse sets
            ' its output to 0 on failure.
            Integer.TryParse(GetValue(ProductName, "FirstDate"), RegFirstDate)
        End Sub

        Public Sub SetRegFirstDate(ByVal ProductName As String, ByVal FirstDate As Integer)
            ' GetProductInfo reads this value as an OLE Automation day number, the same scale as
            ' CInt(Today.ToOADate).
            SetValue(ProductName, "FirstDate", FirstDate.ToString())
        End Sub

        Public Sub SetRegVersion(ByVal ProductName As String, ByVal Version As String)
            SetValue(ProductName, "Version", Version)
        End Sub

        Public Sub GetRegEmpPop(ByVal ProductName As String, ByRef EmpPop As String)
            EmpPop = GetValue(ProductName, "EmpPop")
        End Sub

        Public Sub SetRegEmpPop(ByVal ProductName As String, ByVal EmpPop As String)
            SetValue(ProductName, "EmpPop", EmpPop)
        End Sub

        Public Sub GetReglicense(ByVal ProductName As String, ByRef LicenseInfo As String)
            LicenseInfo = GetValue(ProductName, "LicenseInfo")
        End Sub

        Public Sub SetRegLicense(ByVal ProductName As String, ByVal LicenseInfo As String)
            SetValue(ProductName, "LicenseInfo", LicenseInfo)
        End Sub

        ''' <summary>
        ''' 登録されたライセンスと初回起動日から製品の種類と残り日数を求める
        ''' </summary>
        Public Sub GetProductInfo(ByVal ProductName As String, ByRef ProductCode As String, ByRef ProductKind As String,
                                  ByRef EmpNum As Integer, ByRef LicenseCount As Object)
            Dim RegVersion As String = "", RegLicenseInfo As String = "", RegFirstDate As Integer
            Call GetTssRegAll(ProductName, RegVersion, RegLicenseInfo, RegFirstDate)
            ' Today has no time part, so its OA date is a whole day number, and UseDays counts
            ' days since the first start. With FirstDate at 0, UseDays is the full day number of
            ' today, so the balances below go far below zero.
            Dim UseDays As Integer = CInt(Today.ToOADate) - RegFirstDate
            Dim PlainCode As String = ""
            ' Only a 13-character license is decoded, and only its first six characters.
            If RegLicenseInfo.Length = 13 Then
                Call New licensedecr.licensedecr().DeEncryption(RegLicenseInfo.Substring(0, 6), PlainCode)
            End If
            ProductCode = ""
            LicenseCount = 0
            ' The decoded code must be six characters with a numeric tail. Character 0 gives the
            ' kind and characters 3 to 5 the count; for example, a tail of 012 gives LicenseCount
            ' 12.
            If PlainCode.Length = 6 AndAlso IsNumeric(PlainCode.Substring(3, 3)) Then
                ProductCode = PlainCode.Substring(0, 1)
                LicenseCount = CInt(PlainCode.Substring(3, 3))
            End If
            Select Case ProductCode
                Case "P"
                    ProductKind = "製品版"
                    ' EmpNum is set far above any day count.
                    EmpNum = Integer.MaxValue
                Case "R"
                    ProductKind = "サブスクリプション版"
                    ' Days left until one year after the first start. Example: 100 days after the
                    ' first start this gives 265, or 266 when that year spans 29 February.
                    EmpNum = CInt(Date.FromOADate(RegFirstDate).AddYears(1).ToOADate) - CInt(Today.ToOADate)
                Case "T", "D"
                    ProductKind = If(ProductCode = "T", "体験版", "期間限定版")
                    ' For these kinds the decoded count is a day limit, so it is consumed here and
                    ' LicenseCount is reset to 0. Example: a count of 60 after 10 days of use
                    ' gives EmpNum 50.
                    EmpNum = LicenseCount - UseDays
                    LicenseCount = 0
                Case Else
                    ' Unknown kinds and no license at all fall back to the trial. Example: 30
                    ' minus 12 days used gives EmpNum 18.
                    ProductCode = ""
                    ProductKind = "体験版"
                    EmpNum = TrialDays - UseDays
            End Select
        End Sub
    End Class
End Namespace
