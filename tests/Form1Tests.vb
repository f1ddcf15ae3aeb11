Imports System.IO
Imports System.Reflection
Imports Cover_me
Imports Xunit

Public Class Form1Tests

    ''' <summary>
    ''' Shared by the connect tests, which read what a click wrote here, and by the empty-fields
    ''' test, which deletes its folder first.
    ''' </summary>
    Private Shared ReadOnly Phonebook As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "vpnconnector", "connection.pbk")

    Private Shared Function CallProtected(target As Object, name As String, ParamArray args As Object()) As Object
        ' Finds only non-public instance methods by name, so a misspelt name gives Nothing and the
        ' call fails with a NullReferenceException, and an overloaded name gives an
        ' AmbiguousMatchException.
        Return target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, args)
    End Function

    ' Form1 as the program's start makes it: My.Application's OnCreateMainForm sets MainForm.
    Private Shared Function StartForm() As Form1
        Dim app As New Global.Cover_me.My.MyApplication()
        CallProtected(app, "OnCreateMainForm")
        ' MainForm is non-public on the application object, so it is read by reflection and cast
        ' back to Form1.
        Return CType(app.GetType().GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(app), Form1)
    End Function

    ' Closes every other open form, the message box that Connect shows, while Connect waits on it.
    Private Shared Function MessageBoxCloser(form As Form1) As Timer
        ' ToList takes a copy of the open forms first, because closing a form while still
        ' enumerating Application.OpenForms would change the collection underneath the loop.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                        box.Close()
                                    Next
                                End Sub
        closer.Start()
        Return closer
    End Function

    <Fact>
    Public Sub StartShowsForm1WithItsBackgroundPicturesAndIcon()
        Using form As Form1 = StartForm()
            form.Show()
            ' The expected sizes show that each picture was loaded at its own pixel size rather
            ' than left empty.
            Assert.Equal(New Size(292, 454), form.BackgroundImage.Size)
            Assert.Equal(New Size(13, 13), form.PictureBox1.BackgroundImage.Size)
            Assert.Equal(New Size(12, 13), form.PictureBox2.BackgroundImage.Size)
            Assert.Equal(New Size(16, 16), form.Icon.Size)
        End Using
    End Sub

    <Fact>
    Public Sub DraggingMovesTheWindowAndTheMouseFadesIt()
        Using form As Form1 = StartForm()
            form.Location = New Point(50, 60)
            Cursor.Position = New Point(100, 100)
            ' Trace: the window is at (50,60) and the cursor at (100,100) on mouse down; the
            ' cursor then moves to (200,150), a shift of (100,50), so the window should land at
            ' (150,110).
            CallProtected(form, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 50, 40, 0))
            Cursor.Position = New Point(200, 150)
            CallProtected(form, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 150, 90, 0))
            Assert.Equal(New Point(150, 110), form.Location)

            ' After release, a move with no button held must leave the location unchanged, and the
            ' precision argument 2 compares the opacity rounded to two decimals.
            CallProtected(form, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 50, 40, 0))
            Assert.Equal(0.8, form.Opacity, 2)
            Cursor.Position = New Point(300, 300)
            CallProtected(form, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 150, 190, 0))
            Assert.Equal(New Point(150, 110), form.Location)

            ' Leaving restores full opacity, and hovering fades it back to 0.8.
            CallProtected(form, "OnMouseLeave", EventArgs.Empty)
            Assert.Equal(1.0, form.Opacity, 2)
            CallProtected(form, "OnMouseHover", EventArgs.Empty)
            Assert.Equal(0.8, form.Opacity, 2)
        End Using
    End Sub

    ' Not shown: with no window manager on the test display, a shown window cannot be minimized.
    <Fact>
    Public Sub ArrowMinimizesAndCrossCloses()
        Using form As Form1 = StartForm()
            ' The click is raised straight through the protected handler, so the form never has to
            ' be shown.
            CallProtected(form.PictureBox1, "OnClick", EventArgs.Empty)
            Assert.Equal(FormWindowState.Minimized, form.WindowState)
            CallProtected(form.PictureBox2, "OnClick", EventArgs.Empty)
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub ConnectWritesThePhonebookDialsAndLocksTheFields()
        Using form As Form1 = StartForm()
            form.Show()
            form.tb_vpn.Text = "vpn.example.org"
            form.tb_user.Text = "bob"
            form.tb_pass.Text = "secret"
            ' PerformClick runs the Click handlers before it returns, so the file can be read on
            ' the very next line.
            form.btn_connect.PerformClick()
            Dim written As String = File.ReadAllText(Phonebook)
            Assert.StartsWith("[VPN]", written)
            Assert.Contains("PhoneNumber=vpn.example.org", written)
            Assert.False(form.btn_connect.Enabled)
            Assert.True(form.Btn_desconnect.Enabled)
            ' And is not short-circuited here, so all three fields must be read-only for the
            ' assertion to pass.
            Assert.True(form.tb_vpn.ReadOnly And form.tb_user.ReadOnly And form.tb_pass.ReadOnly)
        End Using
    End Sub

    ' With no host the dial fails, and the fields stay open for another try.
    <Fact>
    Public Sub ConnectThatFailsToDialLeavesTheFieldsOpen()
        ' Both resources are disposed at the end of the block, which ends the closer along with
        ' the form.
        Using form As Form1 = StartForm(), closer As Timer = MessageBoxCloser(form)
            form.Show()
            form.tb_user.Text = "bob"
            form.btn_connect.PerformClick()
            Assert.True(form.btn_connect.Enabled)
            Assert.False(form.Btn_desconnect.Enabled)
            ' Or means a single read-only field fails the test.
            Assert.False(form.tb_vpn.ReadOnly Or form.tb_user.ReadOnly Or form.tb_pass.ReadOnly)
        End Using
    End Sub

    <Fact>
    Public Sub ConnectWithEmptyFieldsWritesNothing()
        Dim folder As String = Path.GetDirectoryName(Phonebook)
        ' Deleting the folder beforehand means its absence afterwards can only show that the click
        ' created nothing.
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        Using form As Form1 = StartForm(), closer As Timer = MessageBoxCloser(form)
            form.Show()
            form.btn_connect.PerformClick()
            Assert.False(Directory.Exists(folder))
            Assert.True(form.btn_connect.Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' Cases: an embedded quote gains a backslash and the whole value is wrapped in quotes, a
    ''' trailing backslash is doubled so the closing quote stays a quote, and an empty value is
    ''' expected unchanged.
    ''' </summary>
    <Theory>
    <InlineData("pa""ss", """pa\""ss""")>
    <InlineData("dir\", """dir\\""")>
    <InlineData("", "")>
    Public Sub QuoteArgumentFollowsTheWindowsRules(value As String, quoted As String)
        ' QuoteArgument is static and non-public, so it is invoked with Nothing as the target and
        ' the value wrapped in an argument array.
        Assert.Equal(quoted, GetType(Form1).GetMethod("QuoteArgument", BindingFlags.Static Or BindingFlags.NonPublic).Invoke(Nothing, {value}))
    End Sub
End Class
