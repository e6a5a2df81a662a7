' Tests of customer registration against the licence server stand-in, which refuses, and of
' buying in the embedded store and activating what was bought with the billing stand-in,
' which reports an order only when the test itself raises one.
Public Class RegistrationStoreTests

    ' An existing account is refused by the server; the new-customer form can't be had (the
    ' server sends no definition) and the dialog goes back; the register-online link opens the
    ' registration page through the shell (no browser here) and closes the dialog.
    <Fact>
    Public Sub Registration_ExistingAccountAndNewForm_AreRefusedByTheServer()
        Using server As New LicenceServer(18095), form As New ControlActivation.ProductActivation
            form.Show()
            Screens.Show(form, 10)
            Assert.Equal("Register your license", Screens.Find(form, "lblScreenTitle").Text)
            Assert.True(Screens.Find(form, "grpAlreadyRegistered").Visible)
            Screens.Find(form, "txtRegisteredUsername").Text = "ann"
            Screens.Find(form, "txtRegisteredPassword").Text = "secret"
            Dim seen = Dialogs.Answering(DialogResult.OK, Sub() Screens.Click(form, "btnAlreadyRegistered"))
            Assert.EndsWith("The user name or the password is not valid.", Assert.Single(seen))

            seen = Dialogs.Answering(DialogResult.OK, Sub() Screens.Click(form, "btnRegisterNow"))
            Assert.EndsWith("The activation could not be completed. Please check your Internet connection or contact support.", Assert.Single(seen))
            Assert.Equal(10S, Screens.Mode(form))

            seen = Dialogs.Answering(DialogResult.OK, Sub() Screens.Run(form, "lnklblRegisterOnline_LinkClicked"))
            Assert.Contains("The web page could not be opened.", Assert.Single(seen))
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    ' Registration rules: the form built from the server's definition (Tag "Displayname|Manditory|Fieldname")
    ' marks empty mandatory fields, an unselected list, differing passwords (a password alone is not
    ' compared) and a taken user name (asked of the server), and stays on the form; list items come
    ' from elements with attributes.
    <Fact>
    Public Sub RegistrationForm_MarksEveryFieldInError_AndStays()
        Using server As New LicenceServer(18095), form As New ControlActivation.ProductActivation
            form.Show()
            Screens.Field(form, "blnCreateForm", False)
            Screens.Show(form, 4)
            Dim email As New TextBox With {.Tag = "Email|1|email"}
            Dim user As New TextBox With {.Tag = "User name|1|Username", .Text = "ann"}
            Dim password As New TextBox With {.Tag = "Password|1|password", .Text = "a"}
            Dim confirm As New TextBox With {.Tag = "Confirm password|1|confirmpassword", .Text = "b"}
            Dim country As New ComboBox With {.Tag = "Country|1|country"}
            form.LoadComboBox(form.LoadXMLReader("<Item Text="""" Value=""0""/><Item Text=""Norway"" Value=""47""/><rk:Group/>"), country)
            Assert.Equal({"", "Norway"}, country.Items.Cast(Of String)())
            country.SelectedIndex = 0
            Screens.Find(form, "tblRegistration").Controls.AddRange({email, user, password, confirm, country})

            Assert.Empty(Dialogs.Answering(DialogResult.OK, Sub() Screens.Click(form, "btnContinue")))
            Dim errors = CType(Screens.Field(form, "erpRegistration"), ErrorProvider)
            Assert.Equal("This field must be filled in.", errors.GetError(email))
            Assert.Equal("This user name is already taken.", errors.GetError(user))
            Assert.Equal("The passwords do not match.", errors.GetError(confirm))
            Assert.Equal("Please select a value.", errors.GetError(country))
            Assert.Equal(4S, Screens.Mode(form))

            ' A layout with a password but no confirm field has nothing to compare it with.
            confirm.Dispose()
            Assert.Empty(Dialogs.Answering(DialogResult.OK, Sub() Screens.Click(form, "btnContinue")))
            Assert.Equal("", errors.GetError(password))
        End Using
    End Sub

    ' Buy opens the store (screen 13) and the page loads; an order for this product lists its
    ' licence on screen 14, and activating it ends in the library's refusal.
    <Fact>
    Public Sub Buy_OrderIsListed_AndItsActivationIsRefused()
        Using form As New ControlActivation.ProductActivation
            Dim store = OpenStore(form)
            Assert.Contains("/store/examplestore/product/example-application", store.WebView.Source.ToString())
            Assert.Equal("Cancel", Screens.Find(form, "buyCancel").Text)
            Screens.Click(form, "buyReload")
            Application.DoEvents()
            Assert.True(Screens.Find(form, "pnlBuy").Visible)

            store.ReceiveOrder(Order("example-application", "12345-12345-12345"))
            Assert.Equal(14S, Screens.Mode(form))
            Assert.True(Screens.Find(form, "lblAAP1").Visible)
            Assert.Equal("Example Application", Screens.Find(form, "lblAAP1").Text)
            Assert.Equal("12345-12345-12345", Screens.Find(form, "txtAAPlicense1").Text)
            Assert.False(Screens.Find(form, "lblAAP2").Visible)
            Dim seen = Dialogs.Answering(DialogResult.OK, Sub() Screens.Click(form, "btnAAP1"))
            Assert.Contains("InternetActivate", Assert.Single(seen))
            Assert.Contains("The license number is not authorized.", seen(0))
            Assert.True(Screens.Find(form, "btnAAP1").Visible)
            Assert.False(Screens.Find(form, "iconAAPDone1").Visible)
        End Using
    End Sub

    ' Store rules: an order with no product of this installation, Open in browser (no browser here:
    ' the dialog says so) and Cancel all go back to the screen shown before the store.
    <Fact>
    Public Sub Store_LeftWithoutAPurchase_ReturnsToTheScreenBefore()
        Using form As New ControlActivation.ProductActivation
            OpenStore(form).ReceiveOrder(Order("another-product", "12345-12345-12345"))
            Assert.Equal(0S, Screens.Mode(form))
            Assert.True(Screens.Find(form, "pnlActivationRequired").Visible)

            OpenStore(form)
            Dim seen = Dialogs.Answering(DialogResult.OK, Sub() Screens.Click(form, "buyOpenInBrowser"))
            Assert.Contains("The web page could not be opened.", Assert.Single(seen))
            Assert.Equal(0S, Screens.Mode(form))

            OpenStore(form)
            Screens.Click(form, "buyCancel")
            Assert.Equal(0S, Screens.Mode(form))
            Assert.False(Screens.Find(form, "pnlBuy").Visible)
        End Using
    End Sub

    Private Shared Function OpenStore(ByVal form As ControlActivation.ProductActivation) As FsprgEmbeddedStore.Controller
        form.Show()
        CType(Screens.Find(form, "optBuy"), RadioButton).Checked = True
        Screens.Click(form, "btnContinue")
        Assert.Equal(13S, Screens.Mode(form))
        Application.DoEvents()
        Return CType(Screens.Field(form, "_FScontroller"), FsprgEmbeddedStore.Controller)
    End Function

    Private Shared Function Order(ByVal productTemplate As String, ByVal licence As String) As FsprgEmbeddedStore.Model.Order
        Dim bought As New FsprgEmbeddedStore.Model.Fulfillment
        bought.Add(productTemplate, New FsprgEmbeddedStore.Model.License(licence))
        Dim result As New FsprgEmbeddedStore.Model.Order
        result.OrderItems.Add(New FsprgEmbeddedStore.Model.OrderItem(bought))
        Return result
    End Function

End Class

' Test helper: the licence server stand-in on a port of the tests' own, named to the licensing
' library stand-in through FILECHCK_HOST (read when the dialog loads).
Friend Class LicenceServer
    Implements IDisposable

    Private ReadOnly server As Diagnostics.Process

    Public Sub New(ByVal port As Integer)
        Dim exe = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/LicenceServer/bin/Debug/net48/LicenceServer.exe"))
        server = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("mono", """" & exe & """ " & port) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        For i = 1 To 50
            Try
                Using client As New Net.Sockets.TcpClient("127.0.0.1", port)
                End Using
                Exit For
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(200)
            End Try
        Next
        Environment.SetEnvironmentVariable("FILECHCK_HOST", "127.0.0.1:" & port)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("FILECHCK_HOST", Nothing)
        server.Kill()
        server.WaitForExit()
    End Sub

End Class
