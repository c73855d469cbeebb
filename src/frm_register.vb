Imports DDXLibrary.DDX.Common
Imports DDXLibrary.DDX


''' <summary>
''' Registration dialog that shows the current license state and checks an entered e-mail and key
''' against codes derived from the Free and Pro secrets, storing a match in the registry.
''' </summary>
Public Class frm_register

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Common.BrowseTo(Common.Domain("register"), "", True)
    End Sub

    Private Sub label_recoverreg_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles label_recoverreg.LinkClicked
        Common.BrowseTo(Common.Domain("register-recover"), "", True)

    End Sub

    Private Sub frm_register_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Free is tested before Pro; if neither check passes, every control keeps its designer
        ' settings.
        If register.isREGISTEREDFree() = True Then
            label_clicktobuy.Text = "Click Here to Upgrade to the Pro Edition"

            label_regstatus.Text = "Free Edition License Activated."
            label_recoverreg.Enabled = True
            btn_activate.Enabled = True
            text_regemail.Text = Registry.RegStringRead("", "soid", "")
            ' Dashes are stripped so the key field matches the normalized form that activation
            ' stores.
            text_regkey.Text = Replace(Registry.RegStringRead("", "sreg", ""), "-", "")
            label_recoverreg.Visible = False

        ElseIf register.isREGISTEREDFull() = True Then
            label_clicktobuy.Visible = False
            label_thanks.Visible = True

            label_regstatus.Text = "Pro Edition License Activated."
            label_recoverreg.Enabled = True
            btn_activate.Enabled = True

            text_regemail.Text = Registry.RegStringRead("", "soid", "")
            text_regkey.Text = Replace(Registry.RegStringRead("", "sreg", ""), "-", "")
            text_regemail.Properties.ReadOnly = True
            text_regkey.Properties.ReadOnly = True

            label_registertitle.Text = "Thank you for registering your copy of XP Repair Pro."

            btn_activate.Enabled = False
            label_recoverreg.Visible = False

        End If

    End Sub

    Private Sub btn_activate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_activate.Click
        On Error Resume Next

        Dim sRegEmail As String
        Dim sRegCode As String

        sRegEmail = text_regemail.Text

        sRegCode = text_regkey.Text
        ' The key is normalized before comparison, e.g. "AB-Co 1o" becomes "ABC010": dashes and
        ' spaces are dropped, and both cases of the letter O become zero.
        sRegCode = Replace(sRegCode, "-", "")
        sRegCode = Replace(sRegCode, "o", "0")
        sRegCode = Replace(sRegCode, "O", "0")
        sRegCode = Replace(sRegCode, " ", "")


        ' Any e-mail shorter than five characters is rejected before any code is generated.
        If Len(sRegEmail) < 5 Then
            MsgBox("You have entered an invalid e-mail address." + vbCrLf + vbCrLf + _
            "Your Order ID will always be the email address that you used during the registration process.", MsgBoxStyle.Exclamation, "Invalid E-mail Address")
            Exit Sub
        End If

        Dim bValidFree As Boolean = False
        Dim bValidPro As Boolean = False

        ' The e-mail and the MD5 of the secret are lowercased first, so the e-mail's letter case
        ' never changes the expected code.
        bValidFree = (register.GenerateRegCode(LCase(sRegEmail), LCase(Common.MD5(register.SecretFree))) = sRegCode)
        ' The Pro code is computed only when the Free comparison fails, so a key matching both is
        ' treated as Free.
        If Not bValidFree Then
            bValidPro = (register.GenerateRegCode(LCase(sRegEmail), LCase(Common.MD5(register.SecretPro))) = sRegCode)
        End If

        If bValidFree = True Then
            GoTo validfree
        Else
            If bValidPro = True Then
                GoTo validpro
            Else ' The key isn't working, so prompt for a support lookup and direct them to do so
                GoTo wrongkey
            End If
        End If

validfree:
        ' The normalized code is saved, not the typed text, so frm_register_Load shows it without
        ' dashes.
        Registry.RegStringWrite("", "sreg", sRegCode)
        Registry.RegStringWrite("", "soid", sRegEmail)

        MsgBox("You have successfully activated XP Repair Pro Free Edition. You must restart XP Repair Pro to enable registered features.", MsgBoxStyle.Information, "Registration Successful")
        ' The End after Close terminates the whole application, which is why the message asks for
        ' a restart; it also keeps execution from falling through into the validpro block.
        Me.Close()
        End
validpro:
        Registry.RegStringWrite("", "sreg", sRegCode)
        Registry.RegStringWrite("", "soid", sRegEmail)

        MsgBox("You have successfully activated XP Repair Pro.  You must restart XP Repair Pro to enable registered features.", MsgBoxStyle.Information, "Registration Successful")
        Me.Close()
        End
wrongkey:
        ' Reached only through the GoTo when neither code matches; nothing is written to the
        ' registry.
        Select Case MsgBox("The information you have entered is invalid.  Please check the information very carefully and try it again." + vbCrLf + vbCrLf + "Would you like to launch our support site to view possible reasons why the key may not be accepted?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Registration Failed")
            Case MsgBoxResult.Yes
                Common.BrowseTo(Common.Domain("support"), "", True)
            Case MsgBoxResult.No

        End Select

    End Sub

    Private Sub label_clicktobuy_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles label_clicktobuy.LinkClicked
        Common.BrowseTo(Common.Domain("register"), "", True)
    End Sub
End Class
