Imports main.service_guest
Imports System.IO
Imports ctrl
Imports dlg
Imports gen.general
Imports gen.setting

''' <summary>
''' A wizard form for buying extra days. It stacks panels p0 to p5 in one working area and moves
''' between steps by bringing one panel to the front. p0 is the loading screen and p1 shows the
''' terms. p2 holds the options, p3 takes the bank-transfer receipt, p4 shows the online invoice and
''' p5 confirms a receipt upload. Every server call goes through BGFunc, and its second delegate
''' updates the controls with the result.
''' </summary>
Public Class frmRequestCode
    Inherits Form
    ''' <summary>
    ''' Account e-mail to preselect on load; when it is Nothing the signed-in user's e-mail is used
    ''' instead.
    ''' </summary>
    Public defaultuser As String
    ''' <summary>
    ''' Payment method data for the chosen account, replaced on every account change; it stays
    ''' Nothing until the first successful fetch, and most handlers index into it without a null
    ''' check.
    ''' </summary>
    Dim pm As PaymentMethodItem
    ''' <summary>
    ''' Index of the last chosen period, reapplied whenever the period list is rebuilt, so switching
    ''' payment type keeps the same position; 2 selects the third entry at first.
    ''' </summary>
    Dim lastExtendDays As Integer = 2
    ''' <summary>
    ''' Three-letter code cut from the currency combo, for example "MYR" from "MYR - Malaysian
    ''' Ringgit"; prices are converted into it when it differs from pm.currency.
    ''' </summary>
    Dim UserCurrency As String

    ''' <summary>
    ''' Shows the loading panel, then loads the account list in the background and preselects the
    ''' currency and account.
    ''' </summary>
    Private Sub me_Load(sender As Object, e As EventArgs) Handles Me.Load
        ploadingicon_preview.BackgroundImage = My.Resources.inbox_download
        p0.BringToFront()
        Me.Refresh()

        ' Setting the combo texts below makes each combo select the matching item, which raises
        ' SelectedIndexChanged and chains into the payment-method fetch and pricing.
        BGFunc(Function(arg As Object) GetUserList(), Sub(listofuser As List(Of String))

                                                         cboFBEmail.Items.Clear()
                                                         For Each data In listofuser
                                                             cboFBEmail.Items.Add(data)
                                                         Next

                                                         ' Set before the account so UserCurrency is already
                                                         ' "MYR" when the payment-method fetch later prices
                                                         ' the first period.
                                                         cboCurrency.Text = "MYR - Malaysian Ringgit"

                                                         If Not defaultuser Is Nothing Then
                                                             cboFBEmail.Text = defaultuser
                                                         ElseIf Not CURRENT_USER Is Nothing Then
                                                             cboFBEmail.Text = CURRENT_USER.email
                                                         End If

                                                         ' A stored contact address that differs from the
                                                         ' account e-mail means the user chose a separate
                                                         ' contact address earlier, so the checkbox is
                                                         ' cleared and that address is shown for editing.
                                                         Dim useremail As String = get_UserContactEmail(cboFBEmail.Text)

                                                         If useremail <> cboFBEmail.Text Then
                                                             chkFBEmailContact.Checked = False
                                                             txtContactEmail.Visible = chkFBEmailContact.Checked = False
                                                             lblContactEmail.Visible = chkFBEmailContact.Checked = False
                                                             txtContactEmail.Text = useremail
                                                         End If
                                                     End Sub, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' "Agree &amp; Continue" on the terms panel sends the request. A payment type with a PayPal
    ''' e-mail creates an invoice with no receipt and goes to p4; any other type uploads the receipt
    ''' bytes and goes to p5.
    ''' </summary>
    Private Sub btn_next_1_Click(sender As Object, e As EventArgs) Handles btn_next_1.Click
        ' A non-empty paypalemail on the selected type is the test used throughout the form for
        ' the invoice route.
        If (Not pm.paymenttype(cboPaymentType.SelectedIndex).paypalemail Is Nothing AndAlso pm.paymenttype(cboPaymentType.SelectedIndex).paypalemail <> "") Then
            ploadingicon_preview.BackgroundImage = My.Resources.inbox_upload
            p0.BringToFront()
            ' Disabled while the request is pending and enabled again in the completion callback.
            btn_next_2.Enabled = False
            BGFunc(Function(arg) As InvoiceInfo

                       ' The request runs on the background delegate; the values come in through
                       ' the anonymous arg object, built on the UI thread.
                       Dim wb As New guestSoapClient
                       Return wb.SendPayment(arg.email, arg.contactemail, arg.currency, arg.receipt, arg.agentid, arg.paymentmethod, arg.paymentunit)

                   End Function,
                   Sub(result As InvoiceInfo)
                       ' A Nothing result is treated as a connection failure: the user goes back
                       ' to the options panel with an error notice.
                       btn_next_2.Enabled = True
                       If Not result Is Nothing Then
                           capPaymentID2.Text = result.key
                           capAmount2.Text = result.price
                           capAdminName2.Text = result.agentname
                           capAdminContactNo2.Text = result.agentcontactno
                           capAdminEmail2.Text = result.agentemail
                           ' The invoice link is built from the returned key, and the key is also
                           ' what the "Go to PayPal" button reuses later.
                           capInvoiceURL2.Text = "http://invoices.example/main/invoice/preview.aspx?key=" & result.key

                           p4.BringToFront()
                       Else
                           p2.BringToFront()
                           noti_2.Show(noti.ColorStyleType.Error, "Fail to connect server", "Please try again later", 5000, My.Resources.transmit_error, True)
                       End If

                   End Sub, New With {.email = cboFBEmail.Text, .contactemail = If(chkFBEmailContact.Checked = True, cboFBEmail.Text, TextBoxValue(txtContactEmail)), .currency = UserCurrency, .receipt = Nothing, .agentid = pm.agentid, .paymentmethod = cboPaymentType.SelectedIndex, .paymentunit = cboExtendDays.SelectedIndex}, Nothing)
        Else
            ' picReceipt.Tag holds the path of the saved receipt picture; Nothing means no receipt
            ' has been chosen yet.
            If Not picReceipt.Tag Is Nothing Then
                ploadingicon_preview.BackgroundImage = My.Resources.inbox_upload
                p0.BringToFront()

                Dim RecByte() As Byte = Nothing
                If Not picReceipt.Tag Is Nothing Then
                    RecByte = ConvertImageFiletoBytes(CStr(picReceipt.Tag))
                End If
                btn_next_3.Enabled = False
                BGFunc(Function(arg) As InvoiceInfo

                           Dim wb As New guestSoapClient
                           Return wb.SendPayment(arg.email, arg.contactemail, arg.currency, arg.receipt, arg.agentid, arg.paymentmethod, arg.paymentunit)

                       End Function,
                       Sub(result As InvoiceInfo)
                           btn_next_3.Enabled = True
                           If Not result Is Nothing Then
                               capPaymentID.Text = result.key
                               ' A waiting value of 0 or less shows "Instant"; for example 3 shows
                               ' "3 working days".
                               capWaitingVerify2.Text = If(result.waiting > 0, result.waiting & " working days", "Instant")
                               capUserContactEmail.Text = result.contactemail
                               capInvoiceURL.Text = "http://invoices.example/main/invoice/preview.aspx?key=" & result.key

                               p5.BringToFront()
                           Else
                               p2.BringToFront()
                               noti_2.Show(noti.ColorStyleType.Error, "Fail to connect server", "Please try again later", 5000, My.Resources.transmit_error, True)
                           End If

                       End Sub, New With {.email = cboFBEmail.Text, .contactemail = If(chkFBEmailContact.Checked = True, cboFBEmail.Text, TextBoxValue(txtContactEmail)), .currency = UserCurrency, .receipt = RecByte, .agentid = pm.agentid, .paymentmethod = cboPaymentType.SelectedIndex, .paymentunit = cboExtendDays.SelectedIndex}, Nothing)
            Else
                ' Reached only when no receipt is set; the warning goes to the receipt panel's
                ' notice control.
                noti_3.Show(noti.ColorStyleType.Warning, "Insufficient Information", "Please make sure receipt is provided", 5000, Nothing, True)
            End If
        End If

    End Sub

    ''' <summary>
    ''' "Back" on the terms panel returns to the step that led there: options for the PayPal route,
    ''' the receipt panel otherwise.
    ''' </summary>
    Private Sub btnclose_click(sender As Object, e As EventArgs) Handles btn_cancel_1.Click
        If (Not pm.paymenttype(cboPaymentType.SelectedIndex).paypalemail Is Nothing AndAlso pm.paymenttype(cboPaymentType.SelectedIndex).paypalemail <> "") Then
            p2.BringToFront()
        Else
            p3.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Fetches the payment methods for the selected account, writes the terms into the browser and
    ''' rebuilds the payment type list. On failure it shows an error and closes the form.
    ''' </summary>
    Private Sub cboFBEmail_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFBEmail.SelectedIndexChanged
        ploadingicon_preview.BackgroundImage = My.Resources.inbox_download
        p0.BringToFront()
        BGFunc(Function(arg) As PaymentMethodItem
                   Dim wc As New guestSoapClient
                   ' The account e-mail passed as the BGFunc argument arrives here as arg,
                   ' together with the product key from settings.
                   Return wc.GetPaymentMethodV2(arg, settingFunc.ProductKey)
               End Function,
               Sub(result As PaymentMethodItem)

                   If Not result Is Nothing Then
                       pm = result

                       ' pm.term is placed inside the body unescaped, so any markup it contains is
                       ' rendered as HTML.
                       Dim str As String = ""
                       str &= "<html>"
                       str &= "<style>"
                       str &= "    body{font-family:""Segoe UI"";font-size:8.25pt;padding:10;margin:0;text-align:justify;background-color:window}"
                       str &= "</style>"
                       str &= "<body>"
                       str &= pm.term
                       str &= "</body>"
                       str &= "</html>"

                       ' Navigating to about:blank first gives the control a document that OpenNew
                       ' and Write can replace.
                       ' There is no document under Mono (README): the terms are then not shown.
                       wb.Navigate("about:blank")
                       If wb.Document IsNot Nothing Then wb.Document.OpenNew(False)
                       If wb.Document IsNot Nothing Then wb.Document.Write(str)
                       p2.BringToFront()

                       ' The previous type index is kept so that an account change leaves the same
                       ' type selected when it still exists.
                       Dim oldindex As Integer = cboPaymentType.SelectedIndex

                       cboPaymentType.Items.Clear()
                       For Each data In pm.paymenttype
                           cboPaymentType.Items.Add(data.name)
                       Next
                       Try
                           ' When the new list is shorter, this assignment throws and the last
                           ' type is selected instead.
                           cboPaymentType.SelectedIndex = oldindex
                       Catch ex As Exception
                           cboPaymentType.SelectedIndex = cboPaymentType.Items.Count - 1
                       End Try

                       ' Called explicitly because on first load oldindex is -1, and only this
                       ' call makes the handler turn -1 into 0 and build the period list for the
                       ' new pm.
                       cboPaymentType_SelectedIndexChanged(cboPaymentType, New System.EventArgs)
                   Else
                       dialog.MsgBox("Fail to connect server. Please try again later.", MsgBoxStyle.Critical, Nothing, Nothing, False, Nothing, Nothing, Nothing, Nothing, btn.ButtonStyle.Confirm, btn.ButtonStyle.Cancel, btn.ButtonStyle.Cancel, My.Resources.transmit_error)
                       Me.Close()
                   End If

               End Sub, cboFBEmail.Text, Nothing)
    End Sub

    ''' <summary>
    ''' Cancel on the options panel asks for confirmation before closing; the title-bar close routes
    ''' here as well.
    ''' </summary>
    Private Sub btn_back_2_Click(sender As Object, e As EventArgs) Handles btn_back_2.Click
        If dialog.MsgBox("Are you sure to cancel this request?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Nothing, Nothing, False, Me, Nothing, Nothing, Nothing, btn.ButtonStyle.Confirm, btn.ButtonStyle.Cancel, btn.ButtonStyle.Cancel, Nothing) = Windows.Forms.DialogResult.Yes Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Moves on from the options panel. It first checks the contact e-mail, then goes to the terms
    ''' (PayPal route) or to the bank details (transfer route).
    ''' </summary>
    Private Sub btn_next_2_Click(sender As Object, e As EventArgs) Handles btn_next_2.Click
        If chkFBEmailContact.Checked = False Then
            If TextBoxValue(txtContactEmail) = "" Then
                noti_2.Show(noti.ColorStyleType.Warning, "Insufficient Information", "Please make sure contact email is provided", 5000, Nothing, True)
                Exit Sub
            Else
                ' The separate contact address is stored against the account e-mail, and the next
                ' load reads it back through get_UserContactEmail.
                set_UserContactEmail(cboFBEmail.Text, TextBoxValue(txtContactEmail))
            End If
        End If

        ' capPrice.Tag holds the numeric price; it is -1 while a currency conversion is pending,
        ' so a click during loading falls to the Else branch.
        If CDbl(capPrice.Tag) > 0 Then
            If (Not pm.paymenttype(cboPaymentType.SelectedIndex).paypalemail Is Nothing AndAlso pm.paymenttype(cboPaymentType.SelectedIndex).paypalemail <> "") Then
                p1.BringToFront()
            Else
                capAccNo.Text = pm.paymenttype(cboPaymentType.SelectedIndex).accno
                capBank.Text = pm.paymenttype(cboPaymentType.SelectedIndex).bank
                capAdminContactNo.Text = pm.contactno
                capAdminEmail.Text = pm.contactemail

                Dim adminName As String = pm.paymenttype(cboPaymentType.SelectedIndex).accname
                capAmount.Text = capPrice.Text
                ' An empty account name on the payment type falls back to the payment method's own
                ' name.
                capAdminName.Text = If(Not adminName Is Nothing AndAlso adminName <> "", adminName, pm.name)
                p3.BringToFront()
            End If
        Else
            ' Recomputes the price and clicks Next again only if a positive price came back; a
            ' price that stays at 0 or below leaves the user on the options panel without looping.
            UpdatePaymentInfo(Sub()
                                  If CDbl(capPrice.Tag) > 0 Then btn_next_2.PerformClick()
                              End Sub)

        End If

    End Sub

    ''' <summary>
    ''' The contact e-mail box and its label are shown only while the checkbox is cleared.
    ''' </summary>
    Private Sub chkFBEmailContact_CheckedChanged(sender As Object, e As EventArgs) Handles chkFBEmailContact.CheckedChanged
        txtContactEmail.Visible = chkFBEmailContact.Checked = False
        lblContactEmail.Visible = chkFBEmailContact.Checked = False
    End Sub

    ''' <summary>
    ''' Rebuilds the period list from the selected type's unitprice entries; each entry's days value
    ''' becomes text such as "30 days".
    ''' </summary>
    Private Sub cboPaymentType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPaymentType.SelectedIndexChanged
        ' A -1 index (empty selection) is forced to the first type before pm.paymenttype is
        ' indexed.
        If cboPaymentType.SelectedIndex < 0 Then cboPaymentType.SelectedIndex = 0
        cboExtendDays.Items.Clear()
        For Each data In pm.paymenttype(cboPaymentType.SelectedIndex).unitprice

            cboExtendDays.Items.Add(data.days & " days")

        Next
        ' Reapplying the remembered index raises the period handler, which recalculates the price.
        cboExtendDays.SelectedIndex = Math.Min(lastExtendDays, cboExtendDays.Items.Count - 1)
    End Sub

    ''' <summary>
    ''' A -1 selection is forced to the last period; the chosen index is then remembered and the
    ''' price refreshed.
    ''' </summary>
    Private Sub cboExtendDays_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboExtendDays.SelectedIndexChanged
        If cboExtendDays.SelectedIndex < 0 Then cboExtendDays.SelectedIndex = cboExtendDays.Items.Count - 1
        lastExtendDays = cboExtendDays.SelectedIndex
        UpdatePaymentInfo()

    End Sub

    ''' <summary>
    ''' Fills the waiting time, the price and the struck-through normal price for the current type
    ''' and period, then runs the optional callback once the price is final. It does nothing but run
    ''' the callback when pm or either selection is missing.
    ''' </summary>
    Private Sub UpdatePaymentInfo(Optional callback As Action = Nothing)
        If Not pm Is Nothing AndAlso cboPaymentType.SelectedIndex > -1 AndAlso cboExtendDays.SelectedIndex > -1 Then

            capWaitingVerify.Text = If(pm.paymenttype(cboPaymentType.SelectedIndex).waiting > 0, pm.paymenttype(cboPaymentType.SelectedIndex).waiting & " working days", "Instant")

            ' With no user currency, the Else branch shows the price in pm.currency with no
            ' conversion.
            If Not UserCurrency Is Nothing AndAlso UserCurrency <> "" Then

                ' Different currencies need a server conversion, so the price shows "Loading..."
                ' and Tag is -1 until the first conversion returns.
                If UserCurrency <> pm.currency Then

                    capPrice.Text = "Loading..."
                    capPrice.Tag = -1
                    lblNormalPrice.Visible = False
                    ' The first call converts the discounted price; its callback starts a second
                    ' conversion of the before-discount price and, without waiting for it, shows
                    ' the converted price at once.
                    BGFunc(Function(arg) As Double
                               Dim g As New guestSoapClient
                               Return g.CurrencyExchange(arg.Amount, arg.fromCurrency, arg.toCurrency)
                           End Function,
                           Sub(result As Double)

                               BGFunc(Function(argB) As Double
                                          Dim g As New guestSoapClient
                                          Return g.CurrencyExchange(argB.Amount, argB.fromCurrency, argB.toCurrency)
                                      End Function,
                           Sub(resultB As Double)
                               ' This arrives after the outer callback has run and overwrites the
                               ' normal-price label with the converted amount. It shows the label
                               ' when that amount is positive and the period has a discount, and
                               ' hides it otherwise.
                               If resultB > 0 AndAlso pm.paymenttype(cboPaymentType.SelectedIndex).unitprice(cboExtendDays.SelectedIndex).beforediscount > pm.paymenttype(cboPaymentType.SelectedIndex).unitprice(cboExtendDays.SelectedIndex).price Then
                                   lblNormalPrice.Visible = True
                                   lblNormalPrice.Location = New Point(capPrice.Location.X + capPrice.Width + 10, capPrice.Location.Y)
                                   lblNormalPrice.Text = "Normal Price " & UserCurrency & " " & Format(resultB, "#,##0.00")
                               Else
                                   lblNormalPrice.Visible = False
                               End If

                           End Sub, New With {.fromCurrency = pm.currency, .toCurrency = UserCurrency, .Amount = pm.paymenttype(cboPaymentType.SelectedIndex).unitprice(cboExtendDays.SelectedIndex).beforediscount}, 0.00)

                               ' Tag gets the converted number used by the Next check, for example
                               ' 10 MYR converted to 2.13 in the chosen currency; the text then
                               ' reads with that code and "2.13".
                               capPrice.Tag = result
                               capPrice.Text = UserCurrency & " " & Format(result, "#,##0.00")


                               ' Until the second conversion returns, the normal price is shown in
                               ' pm.currency, unconverted, and only when it exceeds the discounted
                               ' price.
                               lblNormalPrice.Visible = pm.paymenttype(cboPaymentType.SelectedIndex).unitprice(cboExtendDays.SelectedIndex).beforediscount > pm.paymenttype(cboPaymentType.SelectedIndex).unitprice(cboExtendDays.SelectedIndex).price

                               If lblNormalPrice.Visible = True Then
                                   lblNormalPrice.Location = New Point(lblNormalPrice.Location.X + capPrice.Width + 10, lblNormalPrice.Location.Y)
                                   lblNormalPrice.Text = "Normal Price " & pm.currency & " " & Format(pm.paymenttype(cboPaymentType.SelectedIndex).unitprice(cboExtendDays.SelectedIndex).beforediscount, "#,##0.00")
                               End If

                               ' The callback runs after the converted price is in Tag, but
                               ' possibly before the normal-price conversion completes.
                               If Not callback Is Nothing Then
                                   callback()
                               End If
                           End Sub, New With {.fromCurrency = pm.currency, .toCurrency = UserCurrency, .Amount = pm.paymenttype(cboPaymentType.SelectedIndex).unitprice(cboExtendDays.SelectedIndex).price}, Nothing)


                Else
                    ' Same currency: the price is used as is. Format "#,##0.00" turns 1234.5 into
                    ' "1,234.50".
                    capPrice.Tag = pm.paymenttype(cboPaymentType.SelectedIndex).unitprice(cboExtendDays.SelectedIndex).price

                    capPrice.Text = UserCurrency & " " & Format(pm.paymenttype(cboPaymentType.SelectedIndex).unitprice(cboExtendDays.SelectedIndex).price, "#,##0.00")

                    ' The struck-through normal price appears only when beforediscount exceeds
                    ' price, placed 10 pixels right of the price label.
                    If pm.paymenttype(cboPaymentType.SelectedIndex).unitprice(cboExtendDays.SelectedIndex).beforediscount > pm.paymenttype(cboPaymentType.SelectedIndex).unitprice(cboExtendDays.SelectedIndex).price Then
                        lblNormalPrice.Visible = True
                        lblNormalPrice.Location = New Point(capPrice.Location.X + capPrice.Width + 10, capPrice.Location.Y)
                        lblNormalPrice.Text = "Normal Price " & pm.currency & " " & Format(pm.paymenttype(cboPaymentType.SelectedIndex).unitprice(cboExtendDays.SelectedIndex).beforediscount, "#,##0.00")
                    Else
                        lblNormalPrice.Visible = False
                    End If

                    If Not callback Is Nothing Then
                        callback()
                    End If
                End If
            Else
                capPrice.Tag = pm.paymenttype(cboPaymentType.SelectedIndex).unitprice(cboExtendDays.SelectedIndex).price

                capPrice.Text = pm.currency & " " & Format(pm.paymenttype(cboPaymentType.SelectedIndex).unitprice(cboExtendDays.SelectedIndex).price, "#,##0.00")

                If pm.paymenttype(cboPaymentType.SelectedIndex).unitprice(cboExtendDays.SelectedIndex).beforediscount > pm.paymenttype(cboPaymentType.SelectedIndex).unitprice(cboExtendDays.SelectedIndex).price Then
                    lblNormalPrice.Visible = True
                    lblNormalPrice.Location = New Point(capPrice.Location.X + capPrice.Width + 10, capPrice.Location.Y)
                    lblNormalPrice.Text = "Normal Price " & pm.currency & " " & Format(pm.paymenttype(cboPaymentType.SelectedIndex).unitprice(cboExtendDays.SelectedIndex).beforediscount, "#,##0.00")
                Else
                    lblNormalPrice.Visible = False
                End If

                If Not callback Is Nothing Then
                    callback()
                End If
            End If
        Else
            If Not callback Is Nothing Then
                callback()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Back from the receipt panel to the options.
    ''' </summary>
    Private Sub btn_back_3_Click(sender As Object, e As EventArgs) Handles btn_back_3.Click
        p2.BringToFront()
    End Sub

    ''' <summary>
    ''' The receipt panel's Next only moves to the terms when a receipt is set; the upload itself
    ''' happens after the user agrees there.
    ''' </summary>
    Private Sub btn_next_3_Click(sender As Object, e As EventArgs) Handles btn_next_3.Click
        If Not picReceipt.Tag Is Nothing Then
            p1.BringToFront()
        Else
            noti_3.Show(noti.ColorStyleType.Warning, "Insufficient Information", "Please make sure receipt is provided", 5000, Nothing, True)
        End If

    End Sub

    ''' <summary>
    ''' "Pay Later" closes without opening the invoice.
    ''' </summary>
    Private Sub btn_back_4_Click(sender As Object, e As EventArgs) Handles btn_cancel_4.Click
        Me.Close()
    End Sub

    Private Sub btn_next_4_Click(sender As Object, e As EventArgs) Handles btn_next_4.Click
        ' Opens the invoice in the default browser with pay=true, using the key shown on p4, then
        ' closes the wizard.
        OpenInDefaultBrowser("http://invoices.example/main/invoice/preview.aspx?key=" & capPaymentID2.Text & "&pay=true")
        Me.Close()
    End Sub

    Private Sub btn_next_5_Click(sender As Object, e As EventArgs) Handles btn_next_5.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The custom frame's close button goes through the cancel confirmation instead of closing
    ''' directly.
    ''' </summary>
    Private Sub frmBG_Close(sender As Object, e As EventArgs) Handles frmBG.Close
        btn_back_2.PerformClick()
    End Sub

    Private Sub cboCurrency_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCurrency.SelectedIndexChanged
        ' Takes the first three characters of the entry as the currency code before repricing.
        UserCurrency = Mid(cboCurrency.Text, 1, 3)

        UpdatePaymentInfo()

    End Sub

    ''' <summary>
    ''' Lets the user pick a receipt picture, saves it in the background and shows it in the box,
    ''' with its saved path kept in Tag.
    ''' </summary>
    Private Sub picReceipt_Click(sender As Object, e As EventArgs) Handles picReceipt.Click
        GetPictureFile(Sub(p, err)
                           If Not p Is Nothing Then

                               Dim tmppic = picReceipt
                               ' A previous receipt is deleted only when its path lies under the
                               ' app data picture folder, for example UserAppDataDir\data\<user
                               ' e-mail>\picture\, or data\picture\ with no signed-in user.
                               If Not tmppic.Tag Is Nothing AndAlso CType(tmppic.Tag, String).StartsWith(UserAppDataDir() & "\data" & If(Not CURRENT_USER Is Nothing, "\" & CURRENT_USER.email, "") & "\picture\") Then
                                   Dim f As New FileInfo(CStr(tmppic.Tag))
                                   tmppic.Tag = Nothing
                                   tmppic.BackgroundImage = My.Resources.picture_add
                                   tmppic.BackgroundImageLayout = ImageLayout.Center

                                   ' Deletion errors are ignored so a file still in use does not
                                   ' stop the new pick.
                                   Try
                                       If f.Exists Then f.Delete()
                                   Catch ex As Exception
                                   End Try
                               End If
                               ' Clears the box and shows the spinner while the new picture is
                               ' saved.
                               tmppic.Tag = Nothing
                               tmppic.BackgroundImage = Nothing
                               tmppic.BackgroundImageLayout = ImageLayout.Center
                               pnlLoadingIcon.Visible = True
                               picLoading.Visible = True
                               ' SavePictureToDB returns the saved file's path, or Nothing on
                               ' failure; the path is what btn_next_1 later reads to build the
                               ' receipt bytes.
                               BGFunc(Function(arg As ReceiptInfo) SavePictureToDB(arg.img, arg.user), Sub(newpicture As String)
                                                                                                          pnlLoadingIcon.Visible = False
                                                                                                          picLoading.Visible = False
                                                                                                          If Not newpicture Is Nothing Then
                                                                                                              tmppic.Tag = newpicture

                                                                                                              ' The bitmap is loaded from the saved copy, not from
                                                                                                              ' the file the user picked.
                                                                                                              tmppic.BackgroundImage = LoadPicture(newpicture)
                                                                                                              tmppic.BackgroundImageLayout = ImageLayout.Zoom
                                                                                                          Else
                                                                                                              tmppic.Tag = Nothing
                                                                                                              tmppic.BackgroundImage = My.Resources.picture_add
                                                                                                              tmppic.BackgroundImageLayout = ImageLayout.Center
                                                                                                              noti_3.Show(noti.ColorStyleType.Error, "Fail import receipt", "Fail convert receipt", 5000, Nothing, True)
                                                                                                          End If
                                                                                                      End Sub, New ReceiptInfo(p, If(Not CURRENT_USER Is Nothing, CURRENT_USER.email, Nothing)), Nothing)
                           Else
                               ' A Nothing path with no error message means the user cancelled, so
                               ' no notice is shown.
                               If Not err Is Nothing Then
                                   noti_3.Show(noti.ColorStyleType.Error, "Fail import receipt", err, 5000, Nothing, True)
                               End If
                           End If
                       End Sub)
    End Sub

    ''' <summary>
    ''' Shared by both invoice link labels; the URL opened is the label's own text.
    ''' </summary>
    Private Sub capInvoiceURL_Click(sender As Object, e As EventArgs) Handles capInvoiceURL2.Click, capInvoiceURL.Click
        Dim s As Label = sender
        OpenInDefaultBrowser(s.Text)
    End Sub

    ''' <summary>
    ''' Carries the picked picture path and the signed-in user's e-mail, which may be Nothing, to
    ''' the background save as one argument.
    ''' </summary>
    Public Class ReceiptInfo
        Public img As String
        Public user As String

        Public Sub New()

        End Sub
        Public Sub New(_img As String, _user As String)
            img = _img
            user = _user
        End Sub
    End Class
End Class
