''' <summary>The business-number rule that company registration (fmRegistrationProgram) checks.</summary>
Public Class CompanyRegistrationTests

    <Fact>
    Public Sub BusinessNumberCheckDigit()
        Assert.True(LightERP.modGlobalFunction.ChkCompanyNumber("123-45-67891"))
        Assert.False(LightERP.modGlobalFunction.ChkCompanyNumber("123-45-67890"))
        Assert.False(LightERP.modGlobalFunction.ChkCompanyNumber("123-45-6789"))
    End Sub

End Class
