' Collects a customer's registration details and turns the volume serial number of a chosen drive
' into a numeric key, which is either shown for the customer to send by SMS or sent by email.
' Choosing a product in cboSoftware refills cboBusiness with the business types offered for it.
' The offline message box and the online email both call GetHDDSerialNumber with the text of
' txtDrive, so both show the key for the same drive entry. The online path builds a fresh mail
' message and SMTP client on each click and reports any failure with a single retry message.
Option Strict On
Imports System.Management
Imports System.Net.Mail
Namespace Registration_Form
Public Class frmRegistrationForm
    ''' <summary>
    ''' Holds the message sent by the online path; btnOnline_Click replaces it with a new
    ''' MailMessage before filling it, so nothing from an earlier send carries over.
    ''' </summary>
    Dim mail As New MailMessage
    Private Sub cmdExit_Click(sender As System.Object, e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cmdOffline_Click(sender As System.Object, e As System.EventArgs) Handles cmdOffline.Click
        ' Shows the key for the drive in txtDrive below the contact instruction; no error handling
        ' surrounds this call, so an exception from the drive lookup leaves the handler.
        MsgBox("Please SMS Below Number to Us On +91 5555 0100 00" + vbNewLine + vbNewLine + GetHDDSerialNumber(txtDrive.Text), MsgBoxStyle.OkOnly, "Key of Success")
    End Sub

    ''' <summary>
    ''' Reads the volume serial number of a logical drive through WMI and rewrites it as a string of
    ''' digits. Digits from the serial come first in their original order, followed by one digit for
    ''' each recognised letter. Example: a serial of 1A2B3C4D gives digits 1234 and letterDigits
    ''' 0123, so the result is 12340123.
    ''' </summary>
    Function GetHDDSerialNumber(ByVal drive As String) As String
        ' Check to see if the user provided a drive letter
        If drive = "" Or drive Is Nothing Then
            'Assume the C drive
            drive = "C"
        End If

        Dim disk As ManagementObject
        ' The path expects a bare letter: an input of D becomes Win32_LogicalDisk.DeviceID="D:",
        ' while typing D: would produce D:: and match no disk.
        disk = New _
        ManagementObject("Win32_LogicalDisk.DeviceID=""" _
        & drive & ":""")
        ' Get binds the object to the local logical disk with that DeviceID and throws if none
        ' exists, so the caller sees the exception.
        disk.Get()
        ' The serial is handled as text so that each character can be tested on its own below.
        Dim serial As String = disk("VolumeSerialNumber").ToString
        ' Letters and digits are gathered separately so that all digits can be placed ahead of all
        ' converted letters in the result.
        Dim letterDigits As String = ""
        Dim digits As String = ""

        ' Mid is 1-based, so the loop runs from 1 to the length; an empty serial skips the loop
        ' and yields an empty key.
        For i As Integer = 1 To serial.Length
            If IsNumeric(Mid(serial, i, 1)) = True Then
                digits += Mid(serial, i, 1)
            Else
                ' Letters map to digits in three runs: A to J give 0 to 9, K to S give 1 to 9, and
                ' T to Z give 1 to 7. A character that matches none of the listed letters adds
                ' nothing to the key.
                If Mid(serial, i, 1) = "A" Then
                    letterDigits += "0"
                ElseIf Mid(serial, i, 1) = "B" Or Mid(serial, i, 1) = "K" Or Mid(serial, i, 1) = "T" Then
                    letterDigits += "1"
                ElseIf Mid(serial, i, 1) = "C" Or Mid(serial, i, 1) = "L" Or Mid(serial, i, 1) = "U" Then
                    letterDigits += "2"
                ElseIf Mid(serial, i, 1) = "D" Or Mid(serial, i, 1) = "M" Or Mid(serial, i, 1) = "V" Then
                    letterDigits += "3"
                ElseIf Mid(serial, i, 1) = "E" Or Mid(serial, i, 1) = "N" Or Mid(serial, i, 1) = "W" Then
                    letterDigits += "4"
                ElseIf Mid(serial, i, 1) = "F" Or Mid(serial, i, 1) = "O" Or Mid(serial, i, 1) = "X" Then
                    letterDigits += "5"
                ElseIf Mid(serial, i, 1) = "G" Or Mid(serial, i, 1) = "P" Or Mid(serial, i, 1) = "Y" Then
                    letterDigits += "6"
                ElseIf Mid(serial, i, 1) = "H" Or Mid(serial, i, 1) = "Q" Or Mid(serial, i, 1) = "Z" Then
                    letterDigits += "7"
                ElseIf Mid(serial, i, 1) = "I" Or Mid(serial, i, 1) = "R" Then
                    letterDigits += "8"
                ElseIf Mid(serial, i, 1) = "J" Or Mid(serial, i, 1) = "S" Then
                    letterDigits += "9"
                End If
            End If
        Next

        ' The result is not a character-by-character substitution: E9F0 gives digits 90 and
        ' letterDigits 45, so the key is 9045.
        Return digits + letterDigits

    End Function

    ''' <summary>
    ''' Rebuilds the business list whenever the product changes. Clearing first keeps entries from
    ''' an earlier product from piling up, and a product text that matches no branch leaves the list
    ''' empty. The match is on the full displayed text, so a product item whose text changes must
    ''' also change here.
    ''' </summary>
    Private Sub cboSoftware_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboSoftware.SelectedIndexChanged
        cboBusiness.Items.Clear()
        If cboSoftware.Text = "Catering Management (s-Inventory)" Then
            ' A product that suits any business gets the single entry ANY.
            cboBusiness.Items.Add("ANY")
        ElseIf cboSoftware.Text = "Cheque Printing (s-Cheque)" Then
            cboBusiness.Items.Add("ANY")
        ElseIf cboSoftware.Text = "Clinic Management (s-Doctor)" Then
            cboBusiness.Items.Add("ANY")
        ElseIf cboSoftware.Text = "College & School Management (s-Institute)" Then
            cboBusiness.Items.Add("College")
            cboBusiness.Items.Add("School")
            cboBusiness.Items.Add("Coching Classes")
            cboBusiness.Items.Add("Other")

        ElseIf cboSoftware.Text = "Construction Management (s-Builder)" Then
            cboBusiness.Items.Add("ANY")
        ElseIf cboSoftware.Text = "Courier Management (s-Courier)" Then
            cboBusiness.Items.Add("ANY")
        ElseIf cboSoftware.Text = "Customer Relation Management (s-CRM)" Then
            cboBusiness.Items.Add("ANY")
        ElseIf cboSoftware.Text = "Film Production Management (s-Producer)" Then
            cboBusiness.Items.Add("ANY")
        ElseIf cboSoftware.Text = "Fitness Centre Management (s-Gym)" Then
            cboBusiness.Items.Add("Gym")
            cboBusiness.Items.Add("Yoga Centres")
            cboBusiness.Items.Add("Fitness Studio")
        ElseIf cboSoftware.Text = "Fitness Centre Management Multi branch (s-ERP)" Then
            cboBusiness.Items.Add("Gym")
            cboBusiness.Items.Add("Yoga Centres")
            cboBusiness.Items.Add("Fitness Studio")
            cboBusiness.Items.Add("Other")
        ElseIf cboSoftware.Text = "Hospital Management (s-Hospital)" Then
            cboBusiness.Items.Add("Hospital")
            cboBusiness.Items.Add("Nursing Homes")
            cboBusiness.Items.Add("Other")
        ElseIf cboSoftware.Text = "Library Management (s-Library)" Then
            cboBusiness.Items.Add("ANY")
        ElseIf cboSoftware.Text = "Label Printing (s-Label)" Then
            cboBusiness.Items.Add("ANY")
        ElseIf cboSoftware.Text = "Manufacturers Inventory Management (s-Inventory)" Then
            ' Both manufacturer products share this twelve-entry list; the trader and retail
            ' products below use a sixteen-entry list that adds Cold Drinks, Electronics, Mobile
            ' and Oil.
            cboBusiness.Items.Add("Cycle")
            cboBusiness.Items.Add("Dry Foods")
            cboBusiness.Items.Add("Garment")
            cboBusiness.Items.Add("Gift Gallery")
            cboBusiness.Items.Add("Jwellery-Gold")
            cboBusiness.Items.Add("Jwellery-Imitation")
            cboBusiness.Items.Add("Medical")
            cboBusiness.Items.Add("Mirch Powder")
            cboBusiness.Items.Add("Pet Shops")
            cboBusiness.Items.Add("Super Market")
            cboBusiness.Items.Add("Stamps")
            cboBusiness.Items.Add("Other")
        ElseIf cboSoftware.Text = "Manufacturers Account & Inventory Management (s-ERP)" Then
            cboBusiness.Items.Add("Cycle")
            cboBusiness.Items.Add("Dry Foods")
            cboBusiness.Items.Add("Garment")
            cboBusiness.Items.Add("Gift Gallery")
            cboBusiness.Items.Add("Jwellery-Gold")
            cboBusiness.Items.Add("Jwellery-Imitation")
            cboBusiness.Items.Add("Medical")
            cboBusiness.Items.Add("Mirch Powder")
            cboBusiness.Items.Add("Pet Shops")
            cboBusiness.Items.Add("Super Market")
            cboBusiness.Items.Add("Stamps")
            cboBusiness.Items.Add("Other")
        ElseIf cboSoftware.Text = "Traders Inventory Management (s-Inventory)" Then
            cboBusiness.Items.Add("Cold Drinks")
            cboBusiness.Items.Add("Cycle")
            cboBusiness.Items.Add("Dry Foods")
            cboBusiness.Items.Add("Electronics")
            cboBusiness.Items.Add("Garment")
            cboBusiness.Items.Add("Gift Gallery")
            cboBusiness.Items.Add("Jwellery-Gold")
            cboBusiness.Items.Add("Jwellery-Imitation")
            cboBusiness.Items.Add("Medical")
            cboBusiness.Items.Add("Mirch Powder")
            cboBusiness.Items.Add("Mobile")
            cboBusiness.Items.Add("Oil")
            cboBusiness.Items.Add("Pet Shops")
            cboBusiness.Items.Add("Super Market")
            cboBusiness.Items.Add("Stamps")
            cboBusiness.Items.Add("Other")
        ElseIf cboSoftware.Text = "Traders Account & Inventory Management (s-Trader)" Then
            cboBusiness.Items.Add("Cold Drinks")
            cboBusiness.Items.Add("Cycle")
            cboBusiness.Items.Add("Dry Foods")
            cboBusiness.Items.Add("Electronics")
            cboBusiness.Items.Add("Garment")
            cboBusiness.Items.Add("Gift Gallery")
            cboBusiness.Items.Add("Jwellery-Gold")
            cboBusiness.Items.Add("Jwellery-Imitation")
            cboBusiness.Items.Add("Medical")
            cboBusiness.Items.Add("Mirch Powder")
            cboBusiness.Items.Add("Mobile")
            cboBusiness.Items.Add("Oil")
            cboBusiness.Items.Add("Pet Shops")
            cboBusiness.Items.Add("Super Market")
            cboBusiness.Items.Add("Stamps")
            cboBusiness.Items.Add("Other")
        ElseIf cboSoftware.Text = "Retail Account & Inventory Management (s-Retail)" Then
            cboBusiness.Items.Add("Cold Drinks")
            cboBusiness.Items.Add("Cycle")
            cboBusiness.Items.Add("Dry Foods")
            cboBusiness.Items.Add("Electronics")
            cboBusiness.Items.Add("Garment")
            cboBusiness.Items.Add("Gift Gallery")
            cboBusiness.Items.Add("Jwellery-Gold")
            cboBusiness.Items.Add("Jwellery-Imitation")
            cboBusiness.Items.Add("Medical")
            cboBusiness.Items.Add("Mirch Powder")
            cboBusiness.Items.Add("Mobile")
            cboBusiness.Items.Add("Oil")
            cboBusiness.Items.Add("Pet Shops")
            cboBusiness.Items.Add("Super Market")
            cboBusiness.Items.Add("Stamps")
            cboBusiness.Items.Add("Other")
        ElseIf cboSoftware.Text = "Retail Inventory Management (s-Inventory)" Then
            cboBusiness.Items.Add("Cold Drinks")
            cboBusiness.Items.Add("Cycle")
            cboBusiness.Items.Add("Dry Foods")
            cboBusiness.Items.Add("Electronics")
            cboBusiness.Items.Add("Garment")
            cboBusiness.Items.Add("Gift Gallery")
            cboBusiness.Items.Add("Jwellery-Gold")
            cboBusiness.Items.Add("Jwellery-Imitation")
            cboBusiness.Items.Add("Medical")
            cboBusiness.Items.Add("Mirch Powder")
            cboBusiness.Items.Add("Mobile")
            cboBusiness.Items.Add("Oil")
            cboBusiness.Items.Add("Pet Shops")
            cboBusiness.Items.Add("Super Market")
            cboBusiness.Items.Add("Stamps")
            cboBusiness.Items.Add("Other")
        ElseIf cboSoftware.Text = "Salary/Payroll Calculator (s-Salary)" Then
            cboBusiness.Items.Add("College")
            cboBusiness.Items.Add("School")
            cboBusiness.Items.Add("Manufacturing")
            cboBusiness.Items.Add("Traders")
            cboBusiness.Items.Add("Retail")
            cboBusiness.Items.Add("Other")
        ElseIf cboSoftware.Text = "Marketing Management (s-Markting)" Then
            cboBusiness.Items.Add("ANY")
        ElseIf cboSoftware.Text = "Policy Agent Management (s-Policy)" Then
            cboBusiness.Items.Add("ANY")
        ElseIf cboSoftware.Text = "Properties Agent Management (s-Properties)" Then
            cboBusiness.Items.Add("ANY")
        ElseIf cboSoftware.Text = "Saloon/Spa Managment (s-Saloon)" Then
            cboBusiness.Items.Add("Saloon")
            cboBusiness.Items.Add("Spa")
            cboBusiness.Items.Add("Other")
        ElseIf cboSoftware.Text = "Lodge Management (s-Lodge)" Then
            cboBusiness.Items.Add("ANY")
        ElseIf cboSoftware.Text = "Restaurant Managment (s-Resto)" Then
            cboBusiness.Items.Add("ANY")
        End If

    End Sub

    ''' <summary>
    ''' Emails the registration details and key to the registration mailbox. A new SmtpClient is set
    ''' up on each click, using port 587 with EnableSsl, under which SmtpClient upgrades the
    ''' connection with STARTTLS.
    ''' </summary>
    Private Sub btnOnline_Click(sender As Object, e As EventArgs) Handles btnOnline.Click
        Dim smtp As New SmtpClient()
        smtp.Credentials = New System.Net.NetworkCredential("registration@mail.example", "YOUR_SMTP_PASSWORD")
        smtp.Port = 587
        smtp.Host = "smtp.gmail.com"
        smtp.EnableSsl = True
        ' Replaces the form-level message so that recipients and body from an earlier attempt are
        ' not reused.
        mail = New MailMessage()

        Try

            mail.From = New MailAddress("registration@mail.example", "Registration", System.Text.Encoding.UTF8)
            ' Sender and recipient are the same mailbox, so the customer's own address appears
            ' only in the body.
            mail.To.Add("registration@mail.example")
            mail.Subject = "Registration for " + cboSoftware.Text + " AND Business " + cboBusiness.Text
            ' The key is recomputed here from txtDrive, so it matches what the offline path shows
            ' for the same entry; an empty drive falls back to C inside GetHDDSerialNumber.
            ' Because the call sits inside the Try, a failed drive lookup ends in the retry
            ' message just as a failed send does.
            mail.Body = "Company Name: " & txtName.Text & vbNewLine & "Address: " & txtAddress.Text & vbNewLine & "Phone No: " & txtContact.Text & vbNewLine & "EmailID: " & txtEmailID.Text & vbNewLine & "Software: " & cboSoftware.Text & vbNewLine & "Business: " & cboBusiness.Text & vbNewLine & "Drive: " & txtDrive.Text & vbNewLine & "Key: " + GetHDDSerialNumber(txtDrive.Text) & vbNewLine & "Users: " & txtUsers.Text & vbNewLine
            ' Asks the server for a delivery status notice only when delivery fails.
            mail.DeliveryNotificationOptions = DeliveryNotificationOptions.OnFailure

            ' Send blocks until the server accepts or rejects the message, so the success message
            ' appears only if no exception was thrown.
            smtp.Send(mail)
            MsgBox("Online Registration Successful.")
        Catch ex As Exception
            ' Every exception, whether from building the mail, reading the drive or sending, shows
            ' the same prompt and drops its details.
            MsgBox("Try Again.")
        End Try
    End Sub
End Class
End Namespace
