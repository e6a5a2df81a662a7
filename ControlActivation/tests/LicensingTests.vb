' Tests of the licensing wrapper clsProductActivation (modVar.oProductActivation): the messages of
' the library's return codes and the text rules the activation screens rest on.
Public Class LicensingTests

    Private Shared ReadOnly Licence As ControlActivation.clsProductActivation = ControlActivation.modVar.oProductActivation

    ' Every return code the class names (CPROT_*, below zero) turns into its own message from
    ' the settings; success, the authorized code and codes it does not name have none.
    <Fact>
    Public Sub ErrorCodes_EachTurnsIntoItsMessage()
        Dim settings = CType(GetType(ControlActivation.clsProductActivation).Assembly.GetType("ControlActivation.My.MySettings").GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
        Dim codes = GetType(ControlActivation.clsProductActivation).GetFields().Where(Function(f) f.IsLiteral AndAlso f.Name.StartsWith("CPROT_") AndAlso TypeOf f.GetValue(Nothing) Is Short AndAlso CShort(f.GetValue(Nothing)) < 0).Select(Function(f) CShort(f.GetValue(Nothing))).ToList()
        For Each code In codes
            Dim message = Licence.nErrorMessage(code)
            Assert.NotEqual("", message)
            Assert.Equal(CStr(settings("CA_CPROT_ERROR_RETURN_CODE_" & -code)), message)
        Next
        Assert.Equal("", Licence.nErrorMessage(ControlActivation.clsProductActivation.CPROT_OK))
        Assert.Equal("", Licence.nErrorMessage(ControlActivation.clsProductActivation.CPROT_PRODUCT_AUTHORIZED))
        Assert.Equal("", Licence.nErrorMessage(-42))
    End Sub

    ' The layout of an error and of a command-line result: section padded to 50, code to 5,
    ' then "Error" or the parameter, then the message, parts trimmed and joined by colons.
    <Fact>
    Public Sub FormatErrorAndResult_Layout()
        Assert.Equal("InstallLicense" & Space(36) & ":-3   :Error:Execution Error", Licence.FormatError(" InstallLicense ", -3, " Execution Error "))
        Assert.Equal("AuditLicense" & Space(38) & ":0    :SUCCESS:Activated", Licence.FormatCLResult("AuditLicense ", 0, " SUCCESS", "Activated "))
    End Sub

    ' The code rules of the activation screens: delimiters (space, slash, dash) dropped, codes cut
    ' into blocks, and the licence number saved to License.txt, read back and deleted.
    <Fact>
    Public Sub CodesAndLicenseFile()
        Assert.Equal("123451234512345", Licence.RemoveDelimiters("12345 12345/123-45"))
        Assert.Equal("1234-5678-9012-3456", Licence.ReformatString("1234567890123456", 4, "-"c))
        Dim number As String = ""
        Try
            Assert.True(Licence.WriteLicenseFile("123451234512345"))
            Assert.True(Licence.ReadLicenseFile(number))
            Assert.Equal("123451234512345", number)
        Finally
            Assert.True(Licence.DeleteLicenseFile())
        End Try
        Assert.False(Licence.ReadLicenseFile(number))
        Assert.True(Licence.DeleteLicenseFile())
    End Sub

End Class
