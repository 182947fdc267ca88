Imports System.IO
Imports System.Reflection
Imports Registration_Form

' The keys, and the Offline and Online buttons, over the Windows Management stand-in's disks.
Public Class RegistrationTests
    Shared Sub New()
        Dim disks As String = Path.GetTempFileName()
        File.WriteAllLines(disks, {"C: 1A2B3C4D", "D: 0F1E2D3C"})
        Environment.SetEnvironmentVariable("LOGICAL_DISKS", disks)
    End Sub

    ' Clicks the button and returns the text of the message box that it shows, closing the box.
    Private Shared Function ClickAndReadMessage(button As Button) As String
        Dim text As String = Nothing
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms
                    If open.GetType().Name = "MessageBoxForm" Then
                        timer.Stop()
                        text = CStr(open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open))
                        open.Close()
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        button.PerformClick()
        timer.Dispose()
        Return text
    End Function

    <Fact>
    Public Sub KeyComesFromTheDrivesVolumeSerial()
        Using form As New frmRegistrationForm()
            Assert.Equal("12340123", form.GetHDDSerialNumber("C"))
            Assert.Equal("12340123", form.GetHDDSerialNumber(""))
            Assert.ThrowsAny(Of Exception)(Function() form.GetHDDSerialNumber("Z"))
        End Using
    End Sub

    <Fact>
    Public Sub OfflineShowsTheSmsNumberAndTheTypedDrivesKey()
        Using form As frmRegistrationForm = FormTests.OpenForm()
            FormTests.Find(Of TextBox)(form, "txtDrive").Text = "D"
            Dim message As String = ClickAndReadMessage(FormTests.Find(Of Button)(form, "cmdOffline"))
            Assert.Equal("Please SMS Below Number to Us On +91 5555 0100 00" & vbNewLine & vbNewLine & "01235432", message)
        End Using
    End Sub
End Class
