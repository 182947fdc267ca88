Imports System.IO
Imports System.Reflection
Imports Registration_Form

' The keys, and the Offline and Online buttons, over the Windows Management stand-in's disks.
Public Class RegistrationTests
    ''' <summary>
    ''' Runs once, before this class's first test. The variable is process-wide, so every
    ''' ManagementObject.Get in the run reads these two disks. Tests run one at a time, as the
    ''' assembly attribute in FormTests sets.
    ''' </summary>
    Shared Sub New()
        Dim disks As String = Path.GetTempFileName()
        File.WriteAllLines(disks, {"C: 1A2B3C4D", "D: 0F1E2D3C"})
        Environment.SetEnvironmentVariable("LOGICAL_DISKS", disks)
    End Sub

    ' Clicks the button and returns the text of the message box that it shows, closing the box.
    Private Shared Function ClickAndReadMessage(button As Button) As String
        Dim text As String = Nothing
        ' This is a WinForms timer, so it ticks on the UI thread. It can still tick while the
        ' modal message box runs its own loop inside PerformClick.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms
                    ' Finds the box by its window type name and reads its text through a private
                    ' field by reflection. If either name is different, text stays Nothing.
                    If open.GetType().Name = "MessageBoxForm" Then
                        timer.Stop()
                        text = CStr(open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open))
                        open.Close()
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        ' Blocks until the message box closes. If the click shows no box, it returns at once and
        ' Nothing comes back. Disposing the timer stops any later ticks.
        button.PerformClick()
        timer.Dispose()
        Return text
    End Function

    <Fact>
    Public Sub KeyComesFromTheDrivesVolumeSerial()
        Using form As New frmRegistrationForm()
            Assert.Equal("12340123", form.GetHDDSerialNumber("C"))
            ' An empty drive letter is expected to give the same key as C.
            Assert.Equal("12340123", form.GetHDDSerialNumber(""))
            Assert.ThrowsAny(Of Exception)(Function() form.GetHDDSerialNumber("Z"))
        End Using
    End Sub

    <Fact>
    Public Sub OfflineShowsTheSmsNumberAndTheTypedDrivesKey()
        Using form As frmRegistrationForm = FormTests.OpenForm()
            ' D's key is expected to be "01235432", both here and in the mailed key.
            FormTests.Find(Of TextBox)(form, "txtDrive").Text = "D"
            Dim message As String = ClickAndReadMessage(FormTests.Find(Of Button)(form, "cmdOffline"))
            Assert.Equal("Please SMS Below Number to Us On +91 5555 0100 00" & vbNewLine & vbNewLine & "01235432", message)
        End Using
    End Sub

    ' The messages that the mail stand-in (stubs/smtp_server.py) has written to the MAILBOX folder.
    Private Shared Function Delivered() As String()
        ' Sorting by file name keeps the order the same from one call to the next, so Last() picks
        ' a consistent file.
        Return Directory.GetFiles(Environment.GetEnvironmentVariable("MAILBOX")).OrderBy(Function(name) name).ToArray()
    End Function

    <Fact>
    Public Sub OnlineMailsTheDetailsAndTheKey()
        Using form As frmRegistrationForm = FormTests.OpenForm()
            FormTests.Find(Of TextBox)(form, "txtName").Text = "Sunrise Traders"
            FormTests.Find(Of TextBox)(form, "txtAddress").Text = "12 Market Road"
            FormTests.Find(Of TextBox)(form, "txtContact").Text = "5550100"
            FormTests.Find(Of TextBox)(form, "txtEmailID").Text = "owner@sunrise.example"
            FormTests.Find(Of ComboBox)(form, "cboSoftware").SelectedItem = "Hospital Management (s-Hospital)"
            FormTests.Find(Of ComboBox)(form, "cboBusiness").SelectedItem = "Nursing Homes"
            FormTests.Find(Of TextBox)(form, "txtDrive").Text = "D"
            FormTests.Find(Of TextBox)(form, "txtUsers").Text = "3"
            ' The test compares counts, not contents, so mail left by earlier tests in the folder
            ' does no harm.
            Dim before As Integer = Delivered().Length
            Assert.Equal("Online Registration Successful.", ClickAndReadMessage(FormTests.Find(Of Button)(form, "btnOnline")))
            Dim mails As String() = Delivered()
            Assert.Equal(before + 1, mails.Length)
            ' The last file name in sort order is taken to be the message this click sent.
            Dim mail As String = File.ReadAllText(mails.Last())
            For Each line As String In {"Subject: Registration for Hospital Management (s-Hospital) AND Business Nursing Homes",
                                        "Company Name: Sunrise Traders", "Address: 12 Market Road", "Phone No: 5550100",
                                        "EmailID: owner@sunrise.example", "Software: Hospital Management (s-Hospital)",
                                        "Business: Nursing Homes", "Drive: D", "Key: 01235432", "Users: 3"}
                ' Each field must be followed by CRLF, so a value with extra text after it fails
                ' the check.
                Assert.Contains(line & vbCrLf, mail)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub OnlineWithAnUnknownDriveSaysTryAgainAndSendsNothing()
        Using form As frmRegistrationForm = FormTests.OpenForm()
            ' Z is not in the disks file, so the key lookup fails. The form is expected to report
            ' "Try Again." and send no mail.
            FormTests.Find(Of TextBox)(form, "txtDrive").Text = "Z"
            Dim before As Integer = Delivered().Length
            Assert.Equal("Try Again.", ClickAndReadMessage(FormTests.Find(Of Button)(form, "btnOnline")))
            Assert.Equal(before, Delivered().Length)
        End Using
    End Sub
End Class
