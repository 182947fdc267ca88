Imports Registration_Form

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The window as Sub Main creates it, shown under the X display that the tests run with.
Public Class FormTests
    ''' <summary>
    ''' Show creates the window and raises Load without starting a message loop, so each test can
    ''' drive the controls directly and must dispose the form itself.
    ''' </summary>
    Friend Shared Function OpenForm() As frmRegistrationForm
        Dim form As New frmRegistrationForm()
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Find searches nested containers too because of True. Indexing (0) throws when no control has
    ''' the name, and DirectCast throws when the control is of another type.
    ''' </summary>
    Friend Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub WindowOpensWithIconAndProducts()
        Using form As frmRegistrationForm = OpenForm()
            Assert.True(form.Visible)
            Assert.Equal(16, form.Icon.Width)
            ' The form is expected to list 26 products as soon as it is shown.
            Assert.Equal(26, Find(Of ComboBox)(form, "cboSoftware").Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingAProductFillsOnlyItsBusinessTypes()
        Using form As frmRegistrationForm = OpenForm()
            Dim software As ComboBox = Find(Of ComboBox)(form, "cboSoftware")
            Dim business As ComboBox = Find(Of ComboBox)(form, "cboBusiness")
            ' Setting SelectedItem raises the selection change. The second assertion checks that
            ' the business list is replaced, not appended to, since it sees only the three Saloon
            ' entries.
            software.SelectedItem = "Hospital Management (s-Hospital)"
            Assert.Equal(New Object() {"Hospital", "Nursing Homes", "Other"}, business.Items.Cast(Of Object)().ToArray())
            software.SelectedItem = "Saloon/Spa Managment (s-Saloon)"
            Assert.Equal(New Object() {"Saloon", "Spa", "Other"}, business.Items.Cast(Of Object)().ToArray())
        End Using
    End Sub

    ' Each product text in the designer must match its branch to the letter, or its list stays empty.
    <Fact>
    Public Sub EveryProductHasBusinessTypes()
        Using form As frmRegistrationForm = OpenForm()
            Dim software As ComboBox = Find(Of ComboBox)(form, "cboSoftware")
            ' Setting SelectedItem leaves software.Items unchanged, so this loop can go on
            ' enumerating it. The product name is passed as the assertion message, so a failure
            ' names the product that has no list.
            For Each product As String In software.Items
                software.SelectedItem = product
                Assert.True(Find(Of ComboBox)(form, "cboBusiness").Items.Count > 0, product)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        ' There is no Using here because the test expects cmdExit to close, and so dispose, the
        ' shown form.
        Dim form As frmRegistrationForm = OpenForm()
        Find(Of Button)(form, "cmdExit").PerformClick()
        Assert.True(form.IsDisposed)
    End Sub
End Class
