' A borderless window that dials a VPN through the Windows rasdial tool and hangs up again, and
' that the user drags around with the mouse. Connecting writes a one-entry phonebook under the
' user's Documents folder, runs rasdial against it and locks the input fields. Disconnecting runs
' a batch file written to the same folder and unlocks the fields. The folder is created only by
' the connect path, so disconnect relies on connect having run first.
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Threading

Public Class Form1
    Private drag As Boolean
    ''' <summary>
    ''' Cursor offset from the form's top-left corner, captured on mouse-down so dragging keeps the
    ''' grab point under the cursor.
    ''' </summary>
    Private mousex, mousey As Integer
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A negative cursor coordinate means the pointer is on a monitor to the left of or above
        ' the primary one.
        If Control.MousePosition.X < 0 Or Control.MousePosition.Y < 0 Then Me.Opacity = 0.8

        ' Form areas painted in the background colour become see-through.
        Me.TransparencyKey = Me.BackColor
    End Sub

    Private Sub Form1_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        drag = True
        ' Example: cursor at 500 with the form's left edge at 420 gives 80, so a later cursor X of
        ' 600 puts the form's left edge at 520.
        mousex = Windows.Forms.Cursor.Position.X - Me.Left
        mousey = Windows.Forms.Cursor.Position.Y - Me.Top
    End Sub

    Private Sub Form1_MouseHover(sender As Object, e As EventArgs) Handles Me.MouseHover
        Me.Opacity = 0.8
    End Sub

    Private Sub Form1_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave
        Me.Opacity = 100
    End Sub

    Private Sub Form1_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If drag Then
            Me.Top = Windows.Forms.Cursor.Position.Y - mousey
            Me.Left = Windows.Forms.Cursor.Position.X - mousex
        End If
    End Sub

    Private Sub Form1_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        drag = False
        Me.Opacity = 0.8
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Me.Close()
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub


    Private Sub btn_connect_Click(sender As Object, e As EventArgs) Handles btn_connect.Click
        ' `And` makes this branch run only when all three fields are empty; filling in any one of
        ' them goes on to dial.
        If tb_pass.Text = "" And tb_user.Text = "" And tb_vpn.Text = "" Then

            For i = 0 To 9
                Me.Location = New Point(Me.Location.X + 20, Me.Location.Y)
                Thread.Sleep(50)

                Me.Location = New Point(Me.Location.X - 20, Me.Location.Y)
                Thread.Sleep(50)
            Next
            MsgBox("")
            Exit Sub
        Else
            ' The folder must exist before the phonebook write below.
            If Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\vpnconnector") = False Then
                Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\vpnconnector")
            End If
        End If

        ' The section name "VPN" is the entry name passed to rasdial below, and PhoneNumber
        ' carries the server address from tb_vpn.
        File.WriteAllText(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\vpnconnector\connection.pbk", "[VPN]" & vbNewLine & "MEDIA=rastapi" & vbNewLine & "Port=VPN2-0" & vbNewLine & "Device=WAN Miniport (IKEv2)" & vbNewLine & "DEVICE=vpn" & vbNewLine & "PhoneNumber=" & Me.tb_vpn.Text)

        Dim vpnProcess As New Process()
        vpnProcess.StartInfo.FileName = "rasdial"
        ' QuoteArgument turns an empty string into nothing at all, so an empty user name with a
        ' password becomes a literal "" to keep the password in third place, giving "VPN" "" "pw"
        ' /phonebook:….
        vpnProcess.StartInfo.Arguments = QuoteArgument("VPN") & " " & If(tb_user.Text = "" And tb_pass.Text <> "", """""", QuoteArgument(tb_user.Text)) & " " & QuoteArgument(tb_pass.Text) & " /phonebook:" & QuoteArgument(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\vpnconnector\connection.pbk")
        vpnProcess.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        vpnProcess.Start()
        ' This blocks until rasdial exits. A failed dial says so and leaves the fields open.
        vpnProcess.WaitForExit()
        If vpnProcess.ExitCode <> 0 Then
            MsgBox("rasdial could not connect (error " & vpnProcess.ExitCode & ").")
            Exit Sub
        End If
        ' Fields lock only after a successful dial, so they match the connected state until
        ' disconnect.
        Me.btn_connect.Enabled = False
        Me.Btn_desconnect.Enabled = True
        Me.tb_vpn.ReadOnly = True
        Me.tb_user.ReadOnly = True
        Me.tb_pass.ReadOnly = True

    End Sub

    ''' <summary>
    ''' Wraps a value in quotes for the command line; an empty value comes back unchanged.
    ''' </summary>
    Private Shared Function QuoteArgument(value As String) As String
        If value = "" Then Return value
        ' Backslashes before a quote are doubled and the quote is escaped, so a\"b becomes a\\\"b.
        Dim escaped As String = Regex.Replace(value, "(\\*)""", "$1$1\""")
        ' Trailing backslashes are doubled so the closing quote stays a quote, so C:\dir\ becomes
        ' "C:\dir\\".
        escaped = Regex.Replace(escaped, "(\\+)$", "$1$1")
        Return """" & escaped & """"
    End Function

    Private Sub Btn_desconnect_Click(sender As Object, e As EventArgs) Handles Btn_desconnect.Click

        File.WriteAllText(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\vpnconnector\disconnect.bat", "rasdial/d")
        Dim vpnProcess As New Process()
        vpnProcess.StartInfo.FileName = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\vpnconnector\disconnect.bat"
        vpnProcess.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        vpnProcess.Start()
        ' The exit code is not checked, so the fields unlock even if the hang-up fails.
        vpnProcess.WaitForExit()
        Me.btn_connect.Enabled = True
        Me.Btn_desconnect.Enabled = False
        Me.tb_vpn.ReadOnly = False
        Me.tb_user.ReadOnly = False
        Me.tb_pass.ReadOnly = False
    End Sub

    Private Sub Link_facebook_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Link_facebook.LinkClicked
        ' Each link opens its address in the system's default handler.
        Process.Start("https://www.facebook.com/example.author")
    End Sub

    Private Sub Link_twitter_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Link_twitter.LinkClicked
        Process.Start("https://twitter.com/ExampleAuthor")
    End Sub

    Private Sub Link_youtube_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Link_youtube.LinkClicked
        Process.Start("https://www.youtube.com/c/exampleauthor")
    End Sub

    Private Sub Link_plus_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Link_plus.LinkClicked
        Process.Start("https://plus.google.com/u/0/000000000000000000000")
    End Sub

    Private Sub Link_github_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Link_github.LinkClicked
        Process.Start("https://github.com/example-author")
    End Sub

    Private Sub Link_web_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Link_web.LinkClicked
        Process.Start("http://www.author-blog.example")


    End Sub
End Class
