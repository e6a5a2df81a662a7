Imports System.IO
Imports System.Xml

Partial Public Class ProductActivation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the registration form from the field definitions the service returns for this licence
    ''' code and language. Service failures are rethrown as an ApplicationException carrying the
    ''' settings error text, and the original exception is not kept. ds must already hold a DataSet
    ''' before this runs.
    ''' </summary>
    Private Sub Registration_Setup()

        Dim sRegDefinition As String
        Dim sTextReader As System.IO.StringReader
        Dim sLicenseCodeNoDelims As String = oProductActivation.RemoveDelimiters(Me.txtLicense.Text)
        modVar.SetupWebProxy(oCA)

        'Clear app won't wait while doing other processing, therefore call
        'DoEvents to make it wait 
        System.Windows.Forms.Application.DoEvents()
        ' While enabled, each Tick shows the progress panel; the DoEvents calls let those ticks
        ' run between blocking service calls.
        Me.tmrProgress.Enabled = True
        ' Works out to 600000, which is ten minutes in milliseconds.
        oCA.Timeout = 10 * 60 * 1000

        Try
            'Connect to CA.Net to get the basic registration layout - default Cancel Certificate
            sRegDefinition = oCA.GetRegDefinition(oProductActivation.Encrypt(sLicenseCodeNoDelims), oProductActivation.Encrypt(My.Settings.CA_Language))
        Catch exRegDefError As System.Exception

            ' Stop the timer before hiding the panel, or the next Tick would show the panel again.
            Me.tmrProgress.Enabled = False
            Me.PanelProgress.Visible = False

            Throw New ApplicationException(My.Settings.CA_CPROT_ERROR_RETURN_CODE_30)

        End Try
        'Read in the registration definition
        sTextReader = New System.IO.StringReader(oProductActivation.Decrypt(sRegDefinition))
        ' Table 0 supplies one row per field with the columns FieldType, maxlength, Displayname,
        ' Manditory, Fieldname and Options, and a value column that is filled in later.
        ds.ReadXml(sTextReader, XmlReadMode.ReadSchema)

        Dim myRows As System.Data.DataRowCollection
        Dim rowReg As System.Data.DataRow
        myRows = Me.ds.Tables(0).Rows

        'For each row create this combination - TextBox/ComboBox/CheckBox
        'first columnn = textbox with displayname as caption - eventtype "1"
        'second column = description text (hardcoded)
        Dim intCount As Integer = 0

        Dim oControl As Control
        Dim sBoxData As String

        Dim oTextBox As System.Windows.Forms.TextBox

        ' Cleared first so that running this again does not stack a second copy of the fields.
        Me.tblRegistration.Controls.Clear()
        With Me.tblRegistration
            .Top = 0
            .Left = 0
            .Height = Me.pnlSuccessfulActivation.Height
            .Width = Me.pnlSuccessfulActivation.Width
            .AutoScroll = True
        End With
        Dim oLabel As System.Windows.Forms.Label
        'First set the Welcome bit
        oTextBox = New System.Windows.Forms.TextBox
        oTextBox.Text = My.Settings.CA_Registration_Header_Text
        ' The header has no Tag, so the validation and write-back loops skip it.
        Me.tblRegistration.Controls.Add(oTextBox)
        oTextBox.Margin = New System.Windows.Forms.Padding(10, 0, 100, 0)
        oTextBox.Anchor = (System.Windows.Forms.AnchorStyles.Left _
                    Or System.Windows.Forms.AnchorStyles.Right)
        oTextBox.Multiline = True
        oTextBox.WordWrap = True
        oTextBox.BorderStyle = BorderStyle.None
        oTextBox.Height = My.Settings.CA_Registration_Header_Height
        ' The panel is laid out as label and control pairs, so the header spans both columns to
        ' keep later pairs aligned.
        Me.tblRegistration.SetColumnSpan(oTextBox, 2)

        For Each rowReg In myRows

            'Line using the progress bar
            System.Windows.Forms.Application.DoEvents()

            ' A FieldType other than 1 to 5 adds no control, and that row's value is left as the
            ' service sent it.
            Select Case rowReg.Item("FieldType").ToString
                Case "1"
                    'Create a textbox control
                    oControl = New System.Windows.Forms.TextBox
                    oLabel = New System.Windows.Forms.Label
                    CType(oControl, System.Windows.Forms.TextBox).MaxLength = CType(rowReg.Item("maxlength"), Integer)
                    ' The Tag format "Displayname|Manditory|Fieldname" is split by position in
                    ' Registration_Process, so the order of the three parts must not change. For
                    ' example, "Email|1|email" marks a mandatory field.
                    oControl.Tag = rowReg.Item("Displayname").ToString & "|" & rowReg.Item("Manditory").ToString & "|" & rowReg.Item("Fieldname").ToString
                    oLabel.Text = rowReg.Item("Displayname").ToString
                    oLabel.Margin = New System.Windows.Forms.Padding(5, 6, 0, 0)
                    oControl.Margin = New System.Windows.Forms.Padding(10, 0, 100, 0)
                    oControl.Anchor = (System.Windows.Forms.AnchorStyles.Left _
                                Or System.Windows.Forms.AnchorStyles.Right)
                    ' The label is added before the control so that the label lands in the first
                    ' column and the control in the second.
                    Me.tblRegistration.Controls.Add(oLabel)
                    Me.tblRegistration.Controls.Add(oControl)

                Case "2"
                    'Create a combobox control
                    oControl = New System.Windows.Forms.ComboBox
                    oLabel = New System.Windows.Forms.Label
                    oControl.Tag = rowReg.Item("Displayname").ToString & "|" & rowReg.Item("Manditory").ToString & "|" & rowReg.Item("Fieldname").ToString
                    oLabel.Text = rowReg.Item("Displayname").ToString
                    'Retrieve the Combobox options through CA
                    Try
                        ' Each combo box fetches its own options with a separate service call,
                        ' using the row's Options value.
                        sBoxData = oCA.GetComboData(oProductActivation.Encrypt(rowReg.Item("Options").ToString))
                    Catch exGetComboData As System.Exception
                        Me.tmrProgress.Enabled = False
                        Me.PanelProgress.Visible = False

                        Throw New ApplicationException(My.Settings.CA_CPROT_ERROR_RETURN_CODE_30)
                    End Try
                    'Load the combobox options
                    Dim oXMLRead As XmlReader
                    oXMLRead = Me.LoadXMLReader(oProductActivation.Decrypt(sBoxData))
                    Me.LoadComboBox(oXMLRead, CType(oControl, System.Windows.Forms.ComboBox))
                    ' DropDownList limits the user to the loaded options, so the selected text is
                    ' always one of the service's items.
                    CType(oControl, System.Windows.Forms.ComboBox).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
                    'Set Selected Index to the first item
                    CType(oControl, System.Windows.Forms.ComboBox).SelectedIndex = 0
                    oLabel.Margin = New System.Windows.Forms.Padding(5, 6, 0, 0)
                    oControl.Margin = New System.Windows.Forms.Padding(10, 0, 100, 0)
                    oControl.Anchor = (System.Windows.Forms.AnchorStyles.Left _
                            Or System.Windows.Forms.AnchorStyles.Right)
                    Me.tblRegistration.Controls.Add(oLabel)
                    Me.tblRegistration.Controls.Add(oControl)

                Case "3"
                    'This box eventtype = 3 will be used for either telephone and numeric fieldtypes
                    oControl = New System.Windows.Forms.TextBox
                    oLabel = New System.Windows.Forms.Label
                    CType(oControl, System.Windows.Forms.TextBox).MaxLength = CType(rowReg.Item("maxlength"), Integer)
                    oControl.Tag = rowReg.Item("Displayname").ToString & "|" & rowReg.Item("Manditory").ToString & "|" & rowReg.Item("Fieldname").ToString
                    oLabel.Text = rowReg.Item("Displayname").ToString
                    oLabel.Margin = New System.Windows.Forms.Padding(5, 6, 0, 0)
                    oControl.Margin = New System.Windows.Forms.Padding(10, 0, 100, 0)
                    Me.tblRegistration.Controls.Add(oLabel)
                    Me.tblRegistration.Controls.Add(oControl)


                Case "4"

                    'Eventtype = 4 - password TextBox
                    oControl = New System.Windows.Forms.TextBox
                    oLabel = New System.Windows.Forms.Label
                    CType(oControl, System.Windows.Forms.TextBox).MaxLength = CType(rowReg.Item("maxlength"), Integer)
                    CType(oControl, System.Windows.Forms.TextBox).PasswordChar = "*"c
                    oControl.Tag = rowReg.Item("Displayname").ToString & "|" & rowReg.Item("Manditory").ToString & "|" & rowReg.Item("Fieldname").ToString
                    oLabel.Text = rowReg.Item("Displayname").ToString
                    oLabel.Margin = New System.Windows.Forms.Padding(5, 6, 0, 0)
                    oControl.Margin = New System.Windows.Forms.Padding(10, 0, 100, 0)
                    Me.tblRegistration.Controls.Add(oLabel)
                    Me.tblRegistration.Controls.Add(oControl)


                Case "5"
                    'This box eventtype = 5 will be used for a checkbox
                    oControl = New System.Windows.Forms.CheckBox
                    oLabel = New System.Windows.Forms.Label
                    oControl.Tag = rowReg.Item("Displayname").ToString & "|" & rowReg.Item("Manditory").ToString & "|" & rowReg.Item("Fieldname").ToString
                    CType(oControl, System.Windows.Forms.CheckBox).Text = rowReg.Item("Displayname").ToString
                    ' The empty label still fills the first column, so the check box stays in the
                    ' second column.
                    oLabel.Text = ""
                    oLabel.Margin = New System.Windows.Forms.Padding(5, 6, 0, 0)
                    oControl.Margin = New System.Windows.Forms.Padding(10, 0, 100, 0)
                    oControl.Anchor = (System.Windows.Forms.AnchorStyles.Left _
                            Or System.Windows.Forms.AnchorStyles.Right)
                    Me.tblRegistration.Controls.Add(oLabel)
                    Me.tblRegistration.Controls.Add(oControl)

            End Select

        Next

        Me.tmrProgress.Enabled = False
        Me.PanelProgress.Visible = False
        ' Reached only when the whole form was built; a failed service call above throws and
        ' leaves the flag as it was.
        blnCreateForm = False

    End Sub

    ''' <summary>
    ''' Validates the generated form, writes the entries into ds and sends them with the
    ''' installation ID, licence and computer ID. Returns False with pRegErrFlag True when
    ''' validation fails. Returns False after a message when a service call fails. Otherwise returns
    ''' the result of ActivateAfterregistration. Failures in the local ID routines throw an
    ''' ApplicationException.
    ''' </summary>
    Private Function Registration_Process(ByRef pRegErrFlag As Boolean) As Boolean

        modVar.SetupWebProxy(oCA)
        'Register Process
        'Write back values in TextBox to Dataset
        Dim rowReg As System.Data.DataRow
        Dim oControl As Control
        Dim strBoxDelimSplit() As String = {""}
        Dim iResult As Integer

        'Make sure you pick up the password settings and User name settings
        ' Each stays Nothing when the layout has no such field, so its check below is skipped.
        Dim oPasswordControl As Windows.Forms.Control = Nothing
        Dim oPasswordConfirmControl As Windows.Forms.Control = Nothing
        Dim oUserControl As Windows.Forms.Control = Nothing

        Me.tmrProgress.Enabled = True

        'Clear previous errors before processing can start
        ' Over a copy of the list: Mono's ErrorProvider adds its icon to the field's parent, which
        ' would otherwise give this loop a new control to mark for every one it marks.
        For Each oControl In Me.tblRegistration.Controls.Cast(Of Control).ToArray()
            ' Clear every old error marker first, so that only problems from this attempt are
            ' shown.
            Me.erpRegistration.SetError(oControl, "")
        Next

        pRegErrFlag = False
        'We can either validate the data first or clean all the boxes before writing back the data
        For Each oControl In Me.tblRegistration.Controls

            'Line using the progress bar
            System.Windows.Forms.Application.DoEvents()

            ' Only tagged input controls take part, and Tag must hold all three parts, since index
            ' 2 is read directly.
            If TypeOf oControl Is System.Windows.Forms.TextBox Or TypeOf oControl Is System.Windows.Forms.ComboBox Or TypeOf oControl Is System.Windows.Forms.CheckBox Then
                'Grab the password 
                If oControl.Tag Is Nothing Then
                    Continue For
                End If
                strBoxDelimSplit = oControl.Tag.ToString.Split("|"c)
                'We also need to store the password and compare whether they are correct
                If strBoxDelimSplit(2) = "password" Then
                    oPasswordControl = oControl
                End If
                If strBoxDelimSplit(2) = "confirmpassword" Then
                    oPasswordConfirmControl = oControl
                End If
                If strBoxDelimSplit(2) = "Username" Then
                    oUserControl = oControl
                End If
            End If

            ' strBoxDelimSplit still holds this control's Tag here, because untagged controls were
            ' skipped above.
            If TypeOf oControl Is System.Windows.Forms.TextBox Then
                If (CType(oControl, System.Windows.Forms.TextBox).Text = "") Then
                    If (strBoxDelimSplit(1) = "1") Then
                        'Mandatory set to yes
                        Me.erpRegistration.SetError(oControl, My.Settings.CA_Registration_Mandatory_Text)
                        pRegErrFlag = True
                    End If
                End If
            End If
            If TypeOf oControl Is System.Windows.Forms.ComboBox Then
                ' A combo box showing an empty-string option counts as unselected, whatever its
                ' mandatory flag says.
                If (CType(oControl, System.Windows.Forms.ComboBox).SelectedItem.ToString = "") Then
                    Me.erpRegistration.SetError(oControl, My.Settings.CA_Registration_Mandatory_Select)
                    pRegErrFlag = True
                End If
            End If
            If TypeOf oControl Is System.Windows.Forms.CheckBox Then
                ' A mandatory check box must be ticked.
                If CType(oControl, System.Windows.Forms.CheckBox).CheckState <> CheckState.Checked And strBoxDelimSplit(1) = "1" Then
                    Me.erpRegistration.SetError(oControl, My.Settings.CA_Registration_Mandatory_Select)
                    pRegErrFlag = True
                End If
            End If

        Next

        'We need to compare if the passwords are identical
        If Not (IsNothing(oPasswordControl)) And Not (IsNothing(oPasswordConfirmControl)) Then
            ' Both password boxes are marked, so the user sees the mismatch on each one.
            If oPasswordControl.Text <> oPasswordConfirmControl.Text Then
                Me.erpRegistration.SetError(oPasswordControl, My.Settings.CA_Registration_Password_Mismatch)
                Me.erpRegistration.SetError(oPasswordConfirmControl, My.Settings.CA_Registration_Password_Mismatch)
                pRegErrFlag = True
            End If
        End If

        'We need to validate Username if its unique
        If Not (IsNothing(oUserControl)) Then
            'Check whether this user name is unique
            Dim sNameTaken As String
            Try
                ' The name is sent encrypted, and the decrypted reply "YES" means the name is
                ' already taken.
                sNameTaken = oCA.CheckUserName(oProductActivation.Encrypt(oUserControl.Text))
            Catch exCheckUser As System.Exception
                Me.tmrProgress.Enabled = False
                Me.PanelProgress.Visible = False

                System.Windows.Forms.MessageBox.Show(My.Settings.CA_CPROT_ERROR_RETURN_CODE_30, My.Settings.CA_Information)
                Exit Function
            End Try
            sNameTaken = oProductActivation.Decrypt(sNameTaken)
            If sNameTaken = "YES" Then
                'Username is not unique
                Me.erpRegistration.SetError(oUserControl, My.Settings.CA_Registration_Username_NotUnique)
                pRegErrFlag = True
            End If
        End If

        'Line using the progress bar
        System.Windows.Forms.Application.DoEvents()

        ' Nothing is written to ds or sent while any field is in error.
        If pRegErrFlag = True Then
            Me.tmrProgress.Enabled = False
            Me.PanelProgress.Visible = False
            'Exit if mandatory validation stops in place
            Exit Function
        End If

        'Write data back from the Form, line it up with the Dataset
        For Each rowReg In ds.Tables(0).Rows

            'Careful to check for ext boxes that are empty but mandatory
            'We have already carried out the validation, so not carried out again

            'Line using the progress bar
            System.Windows.Forms.Application.DoEvents()

            ' Rows are matched to controls by Displayname. If two rows share a Displayname, both
            ' take the value of the first matching control.
            For Each oControl In Me.tblRegistration.Controls
                'Make sure you only pick up controls with a tag  - Label does not have a tag
                If oControl.Tag Is Nothing Then
                    Continue For
                End If

                If TypeOf oControl Is System.Windows.Forms.TextBox Or TypeOf oControl Is System.Windows.Forms.ComboBox Or TypeOf oControl Is System.Windows.Forms.CheckBox Then
                    strBoxDelimSplit = oControl.Tag.ToString.Split("|"c)
                End If

                ' - first line sets up the dataset for writing with the values entered by the user
                ' - second line deals with empty buts mandatory input fields. 
                If TypeOf oControl Is System.Windows.Forms.TextBox Then
                    'First check to see if there is anything in the text box if empty and mandatory set the flag, exit the loop
                    If rowReg.Item("Displayname").ToString = strBoxDelimSplit(0) Then
                        rowReg.Item("value") = CType(oControl, System.Windows.Forms.TextBox).Text
                        Exit For
                    End If
                End If
                If TypeOf oControl Is System.Windows.Forms.ComboBox Then
                    If rowReg.Item("Displayname").ToString = strBoxDelimSplit(0) Then
                        rowReg.Item("value") = CType(oControl, System.Windows.Forms.ComboBox).SelectedItem
                        Exit For
                    End If
                End If
                If TypeOf oControl Is System.Windows.Forms.CheckBox Then
                    If rowReg.Item("Displayname").ToString = strBoxDelimSplit(0) Then
                        If CType(oControl, System.Windows.Forms.CheckBox).CheckState = CheckState.Checked Then
                            ' Check boxes are stored as 1 or 0, not as True or False.
                            rowReg.Item("value") = 1
                        Else
                            rowReg.Item("value") = 0
                        End If
                        Exit For
                    End If
                End If
            Next

        Next

        'Now we have got the values, write the dataset out as xml. This text will be excrypted and send to CA.NET
        Dim sWriteStrW As New StringWriter
        Dim sLicense As String
        Dim sComputerID As String
        Dim sDisplayInstallationID As String
        Dim sError As String
        Dim sXmlRegDef As String
        Dim sInstallationId As String
        Dim exID As System.Exception
        Dim exComputerID As System.Exception

        ' The DataSet name is written into the schema that goes out with the table.
        ds.DataSetName = "DRegDefault"
        ds.Tables(0).WriteXml(sWriteStrW, XmlWriteMode.WriteSchema)

        sLicense = oProductActivation.RemoveDelimiters(txtLicense.Text)

        'END OFF REGISTRATION PROCESS, now an activation needs to run
        'A license file is made up from the following components: Installation ID, License Key, Computer ID

        'RUN THE INSTALLATION ID ROUTINE
        iResult = 0
        ' sError must start empty, because the check below treats any text as a failure.
        sInstallationId = ""
        sError = ""
        Try
            iResult = oProductActivation.nDisplayInstallationID(sInstallationId)
            ' A nonzero return code counts as a failure in the same way as an exception. Both are
            ' rethrown with the routine name and the cause.
            If iResult <> 0 Then sError = "nDisplayInstallationID: Execution error [ returnResult=" & iResult.ToString & "]"
        Catch exID
            sError = "nDisplayInstallationID: Execution error [" & exID.Message & "]"
        End Try
        If sError <> "" Then
            Throw New ApplicationException(sError)
        End If

        'Get the computer ID.
        sComputerID = ""
        iResult = 0
        Try
            iResult = oProductActivation.nGetComputerID(sComputerID)
            If iResult <> 0 Then
                sError = "nGetComputerID: Execution error [ returnResult=" & iResult.ToString & "]"
            End If
        Catch exComputerID
            sError = "nGetComputerID: Execution error [" & exComputerID.Message & "]"
        End Try
        If sError <> "" Then
            Throw New ApplicationException(sError)
        End If

        ' The three parts are joined with no separator, so their order is the layout that is sent.
        ' For example, "AB12" followed by "123456789012345" and "XY" gives
        ' "AB12123456789012345XY".
        sDisplayInstallationID = sInstallationId & sLicense & sComputerID
        sXmlRegDef = oProductActivation.Encrypt(sWriteStrW.ToString)
        sLicense = oProductActivation.Encrypt(sDisplayInstallationID)

        'Line using the progress bar
        System.Windows.Forms.Application.DoEvents()

        Try
            ' Any exception from the service is reported as the generic error, and the function
            ' then returns False.
            oCA.RegActivate(sXmlRegDef, sLicense)
        Catch exActivate As System.Exception
            Me.tmrProgress.Enabled = False
            Me.PanelProgress.Visible = False
            System.Windows.Forms.MessageBox.Show(My.Settings.CA_CPROT_ERROR_RETURN_CODE_30, My.Settings.CA_Information)
            Exit Function

        End Try

        'Line using the progress bar
        System.Windows.Forms.Application.DoEvents()

        'If no need to continue with activation process after registration as specified on the Global activation dialog then
        'pass control back to Global Activation dialog
        If (ActivateAfterregistration() = True) Then
            Registration_Process = True
        Else
            Registration_Process = False
        End If

        Me.tmrProgress.Enabled = False
        Me.PanelProgress.Visible = False
        Exit Function

    End Function

    ''' <summary>
    ''' Builds a reader for the option list. Fragment conformance allows several top-level elements,
    ''' and the predeclared "rk" prefix lets fragments use it without declaring it.
    ''' </summary>
    Public Function LoadXMLReader(ByVal xml As String) As XmlReader
        Dim ctx As XmlParserContext
        Dim xr As XmlReader
        Dim nt As New NameTable()
        Dim nsmgr As XmlNamespaceManager = New XmlNamespaceManager(nt)
        nsmgr.AddNamespace("rk", "urn:combo-items")
        ctx = New XmlParserContext(Nothing, nsmgr, Nothing, XmlSpace.None)
        Dim xrs As XmlReaderSettings = New XmlReaderSettings()
        xrs.ConformanceLevel = ConformanceLevel.Fragment
        xr = XmlReader.Create( _
            New System.IO.StringReader(xml), _
            xrs, _
            ctx)
        Return xr
    End Function

    ''' <summary>
    ''' Adds the Text attribute of every element that has attributes; elements without attributes
    ''' add nothing.
    ''' </summary>
    Public Sub LoadComboBox(ByVal xr As XmlReader, ByVal cb As ComboBox)
        While xr.Read()
            Select Case xr.NodeType
                Case XmlNodeType.Element
                    Dim txt As String = xr.GetAttribute("Text")
                    If xr.HasAttributes = True Then
                        cb.Items.Add(txt)
                    End If
            End Select
        End While
    End Sub

    Private Sub tmrProgress_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrProgress.Tick
        'Progress process - call back to determine how far the process is running
        If Me.PanelProgress.Visible = False Then
            'Activate the progress bar
            Me.PanelProgress.Visible = True
            ' These fixed coordinates place the panel over the form every time the timer brings it
            ' back.
            Me.PanelProgress.Top = 140
            Me.PanelProgress.Left = 340
            Me.PanelProgress.BringToFront()
            Me.PanelProgress.BorderStyle = BorderStyle.FixedSingle
        End If

    End Sub

    Private Sub lnklblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklblAbout.LinkClicked
        Dim frmabout As New HelpAbout
        frmabout.ShowDialog()
    End Sub
    Private Sub btnCopy_InstallationID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy_InstallationID.Click
        ' Passing True keeps the copied text on the clipboard after the application exits.
        System.Windows.Forms.Clipboard.SetDataObject(txtInstallationID.Text, True)
    End Sub
    Private Sub btnCopy_RemovalCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy_RemovalCode.Click
        System.Windows.Forms.Clipboard.SetDataObject(txtRemovalCode.Text, True)
    End Sub
    Private Sub btnCopy_InstallationID2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy_InstallationID2.Click
        System.Windows.Forms.Clipboard.SetDataObject(txtInstallationID2.Text, True)
    End Sub
    Private Sub lnklblManualDeactivation_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklblManualDeactivation.LinkClicked

        ' Values 0 and 2 lead to screen 9, and 1 and 3 lead to screen 12. Any other value leaves
        ' ScreenMode as it is, so ScreenSetup redraws the current screen.
        Select Case workGetActivationMethod
            'no internet connectivity or user can access internet
            Case 0, 2
                ScreenMode = Mode.ManualDeactivation 'IDI_Manual_RemoveLicense_03
                'internet connectivity via browser oly
            Case 1, 3
                ScreenMode = Mode.ExportCertificate 'IDI_Manual_RemoveLicense_OnlyBrowser_03
        End Select

        ScreenSetup()

    End Sub
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click

        Dim strResult As DialogResult
        Dim oException As ApplicationException
        strResult = System.Windows.Forms.MessageBox.Show("Are you sure?", My.Settings.CA_Information, MessageBoxButtons.YesNo)
        If strResult = Windows.Forms.DialogResult.Yes Then
            Dim iResult As Integer
            Dim sRemovalCode As String
            Dim ex As System.Exception
            Dim exInstallID2 As System.Exception
            sRemovalCode = ""
            iResult = 0
            'call flexera apis to remove activation
            Try
                ' The removal code comes back through the ByRef argument; a return of 0 means the
                ' licence was removed.
                iResult = oProductActivation.nRemoveLicense(sRemovalCode)
            Catch ex
                System.Windows.Forms.MessageBox.Show(ex.Message, My.Settings.CA_Information)
                Exit Sub
            End Try

            'successfully deactivated so display removal code
            If iResult = 0 Then


                System.Windows.Forms.MessageBox.Show(My.Settings.Text_PanelMain_DeActivateApplication_Successful, My.Settings.CA_Information)

                'Display deactivation code
                Try
                    ' Groups a 12-character code as 4-4-4, so "ABCD1234EFGH" becomes
                    ' "ABCD-1234-EFGH". A shorter code throws and is shown unformatted, and
                    ' characters past the twelfth are dropped.
                    txtRemovalCode.Text = sRemovalCode.Substring(0, 4) & "-" & sRemovalCode.Substring(4, 4) & "-" & sRemovalCode.Substring(8, 4)
                Catch exRemovalCode As System.Exception
                    'continue
                    txtRemovalCode.Text = sRemovalCode
                End Try


                'get Installation ID  and display
                iResult = 0
                Dim sDisplayInstallationID As String = ""
                Dim sError As String = ""
                Try
                    iResult = oProductActivation.nDisplayInstallationID(sDisplayInstallationID)
                    If iResult <> 0 Then sError = "nDisplayInstallationID: Execution error [ returnResult=" & iResult.ToString & "]"
                Catch exInstallID2
                    sError = "nDisplayInstallationID: Execution error [" & exInstallID2.Message & "]"
                End Try
                ' The licence is already removed when this throws, so the removal code above stays
                ' on screen.
                If sError <> "" Then
                    oException = New ApplicationException(sError)
                    Throw oException
                End If
                txtInstallationID2.Text = oProductActivation.ReformatString(sDisplayInstallationID, 4, "-"c)

                ' Disabled so the licence cannot be removed a second time from this screen.
                btnRemove.Enabled = False
                btnBack.Visible = False

            End If

        End If

    End Sub
    Private Sub lnklblManualUnlock_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklblManualUnlock.LinkClicked

        ScreenMode = Mode.ManualActivation
        ScreenSetup()

    End Sub
    Protected Overrides Sub OnHelpButtonClicked(ByVal e As System.ComponentModel.CancelEventArgs)
        Dim formStatus As New Status
        formStatus.ShowDialog()
        ' Cancelling keeps the form out of the standard context-help mode, so only the Status
        ' dialog opens.
        e.Cancel = True
        Exit Sub
    End Sub
    Private Sub btnPaste2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste2.Click

        ' If the clipboard holds no text, the unlock code box is left unchanged.
        If System.Windows.Forms.Clipboard.GetDataObject.GetDataPresent(DataFormats.Text) Then
            Me.txtUnlockCode.Text = System.Windows.Forms.Clipboard.GetDataObject.GetData(DataFormats.Text).ToString
        End If

    End Sub

    ''' <summary>
    ''' Groups numeric codes after removing delimiters. 15 digits become 5-5-5, so "123451234512345"
    ''' becomes "12345-12345-12345", and 18 digits become 6-6-6. Any other code is returned without
    ''' delimiters.
    ''' </summary>
    Private Function Display_LicenseCode(ByVal pLicenseCode As String) As String
        'pass in the license code to display - returns the string formatted with correct delimiters
        Dim sDisplayLicenseCode As String
        pLicenseCode = oProductActivation.RemoveDelimiters(pLicenseCode)
        If IsNumeric(pLicenseCode) Then
            Select Case pLicenseCode.Length
                Case 15
                    sDisplayLicenseCode = pLicenseCode.Substring(0, 5) & "-" & pLicenseCode.Substring(5, 5) & "-" & pLicenseCode.Substring(10, 5)
                Case 18
                    sDisplayLicenseCode = pLicenseCode.Substring(0, 6) & "-" & pLicenseCode.Substring(6, 6) & "-" & pLicenseCode.Substring(12, 6)
                Case Else
                    'new code - update
                    sDisplayLicenseCode = pLicenseCode
            End Select
        Else
            sDisplayLicenseCode = pLicenseCode
        End If
        Return sDisplayLicenseCode
    End Function

    Private Sub btnAlreadyRegistered_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlreadyRegistered.Click
        'A customer already registered is activating his system - he selects the option for activating an already registered system

        Dim strUsername As String
        Dim strPassword As String
        Dim sUser As String
        Dim sPassword As String
        Dim sLicenseCode As String
        Dim sLicense As String
        Dim iCount As Integer
        Dim sResult As String

        ' Only the user name is trimmed: the password is sent as typed, as the registration form
        ' sent it.
        strUsername = Me.txtRegisteredUsername.Text.Trim
        strPassword = Me.txtRegisteredPassword.Text

        If strUsername = "" Then
            'Ask for a valid username
            System.Windows.Forms.MessageBox.Show(My.Settings.Text_PanelMain_Registration_InvalidUsername, My.Settings.CA_Information)
            Exit Sub
        End If
        If strPassword = "" Then
            'Ask for a valid password
            System.Windows.Forms.MessageBox.Show(My.Settings.Text_PanelMain_Registration_InvalidPassword, My.Settings.CA_Information)
            Exit Sub
        End If

        'Check to see if a valid username and password has been entered
        modVar.SetupWebProxy(oCA)
        sUser = oProductActivation.Encrypt(strUsername)
        sPassword = oProductActivation.Encrypt(strPassword)
        sLicenseCode = oProductActivation.RemoveDelimiters(Me.txtLicense.Text)
        sLicense = oProductActivation.Encrypt(sLicenseCode)

        'Turn off Panel progress
        Me.PanelProgress.Visible = False
        Me.tmrProgress.Enabled = True

        'Clear app won't wait while doing other processing, therefore call
        ' DoEvents to make it wait 
        ' set the timer to call every tick of the progress bar
        System.Windows.Forms.Application.DoEvents()

        'Line using the progress bar -  pause to allow timer to interact with the DoEvents
        For iCount = 1 To 100
            System.Windows.Forms.Application.DoEvents()
        Next
        'Right everything OK - move to the next pannel
        'See if you can succesfully register the product, the RegisterExisting function does 
        'a lookup of the Subject name and Serial number, retrieves the data from the database
        'in a location based on the calling php page. This data is returned as XML, from which
        'the data can be read from the database
        Try
            sResult = oCA.RegisterExisting(sUser, sPassword, sLicense)
        Catch exRegEx As System.Exception
            Me.PanelProgress.Visible = False
            Me.tmrProgress.Enabled = False
            System.Windows.Forms.MessageBox.Show(My.Settings.CA_CPROT_ERROR_RETURN_CODE_30, My.Settings.CA_Information)
            Exit Sub

        End Try

        'Line using the progress bar
        System.Windows.Forms.Application.DoEvents()

        'Try reading the XML passed back from RegisterExisting the results are either INVALID, ERROR, OKAY
        Me.PanelProgress.Visible = False
        Me.tmrProgress.Enabled = False
        Dim sReadString As String
        sReadString = oProductActivation.Decrypt(sResult)

        'Note: Successful registration, but you need to read the reg definition
        If sReadString = "OKAY" Then
            If ActivateAfterregistration() = True Then
                ScreenMode = 2
                Me.grpAlreadyRegistered.Visible = False
                Me.grpNotRegistered.Visible = False
                ScreenSetup()
                Exit Sub
            Else
                ScreenMode = 3
                Me.grpAlreadyRegistered.Visible = False
                Me.grpNotRegistered.Visible = False
                ScreenSetup()
                Exit Sub
            End If
            'activation screen - match with the Global screen, so pass control back to Global activation Screen
            'registration has gone well but activation kicks off then and there
        ElseIf sReadString = "INVALID" Then
            System.Windows.Forms.MessageBox.Show(My.Settings.Text_PanelMain_Registration_InvalidUsernameAndPassword, My.Settings.CA_Information)
            Exit Sub
        ElseIf sReadString = "ERROR" Then
            'No return code available from CA.Net
            'Display generic error message"
            ScreenMode = 3
            Me.grpAlreadyRegistered.Visible = False
            Me.grpNotRegistered.Visible = False
            ScreenSetup()
            Exit Sub
        End If

    End Sub
    Private Sub btnRegisterNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegisterNow.Click

        'User chooses to not register, and so redisplay the activation screen, with all buttons clickable
        ScreenMode = Mode.RegisterApplication
        ScreenSetup()

    End Sub
    Private Sub RunApplication()
        Dim strApplication As String
        Dim strparameters As String
        strApplication = mApplicationPath & "\" & My.Settings.Application_Exe
        strparameters = My.Settings.Application_Parameter
        Try
            System.Diagnostics.Process.Start(strApplication, strparameters)
        Catch exRunApp As Exception
            ' Rethrown so the caller decides how to report a launch failure.
            Throw exRunApp
        End Try

    End Sub

End Class
