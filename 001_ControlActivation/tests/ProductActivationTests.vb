' Tests of the activation dialog (ProductActivation) as My.MyApplication opens it, with the
' licensing library and licence server stand-ins, which never license anything.
Public Class ProductActivationTests

    Private Shared Function ScreenMode(ByVal form As ControlActivation.ProductActivation) As Short
        Return CShort(GetType(ControlActivation.ProductActivation).GetField("ScreenMode", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(form))
    End Function

    Private Shared Function Find(ByVal form As Form, ByVal name As String) As Control
        Return form.Controls.Find(name, True)(0)
    End Function

    ' CA1: with no licence the audit gives status None, and Load picks the activation-required
    ' screen (mode 0) with its texts.
    <Fact>
    Public Sub Load_NoLicence_ShowsActivationRequiredScreen()
        Using form As New ControlActivation.ProductActivation
            form.Show()

            Assert.Equal("None", ControlActivation.modVar.oProductActivation.LicenseStatus)
            Assert.Equal("No license is installed.", ControlActivation.modVar.oProductActivation.LicenseSummary)
            Assert.Equal(0S, ScreenMode(form))
            Assert.True(Find(form, "pnlActivationRequired").Visible)
            Assert.False(Find(form, "pnlTrialApplication").Visible)
            Assert.False(Find(form, "pnlDeactivateApplication").Visible)
            Assert.Equal("Activation required", Find(form, "lblScreenTitle").Text)
            Assert.Equal("Activate Example Application", Find(form, "optActivate").Text)
            Assert.Equal("Example Application", form.Text)
        End Using
    End Sub

End Class
