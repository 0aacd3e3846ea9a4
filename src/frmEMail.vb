' Sends a message built from the form's text boxes over SMTP and reports the outcome in a message
' box. The send button calls SMail, which returns 0 when Send completes and 1 after showing any
' exception, and the click handler turns that code into a message. The attach button lets the user
' pick a file, reads it, and records its path in strAttah and the label, clearing both when the
' file is larger than 5 MB or cannot be read. A shared Instance property hands out one lazily
' created form.
Imports System.IO
Imports System.Net.Mail
Imports System.Net

Public Class frmEMail

    Dim strAttah As String = ""
    ' Returns the single shared instance of this form.
    Public Shared ReadOnly Property Instance() As frmEMail
        Get
            ' If the form hasn't already been instantiated, then instantiate it, once and
            ' only once.
            If formInstance Is Nothing Then
                ' The form is created on first access only; later calls return the same object.
                formInstance = New frmEMail()
            End If
            Return formInstance
        End Get
    End Property
    Private Shared formInstance As frmEMail

    Private Sub frmEMail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        Dim i As Double
        i = SMail()
        ' SMail returns 0 only when Send finished without an exception, so on failure the user
        ' sees the exception box first and then this one.
        If i = 0 Then
            MsgBox("Mail is send Successfully")
        Else
            MsgBox("Mail is Failure")
        End If
    End Sub

    Private Function SMail() As Double
        Try
            Using _SmtpClient As New SmtpClient
            Using _MailMessage As New MailMessage

            Dim mysmtpHost As String = "smtp.office365.com"
            Dim mysmtpPort As Integer = 587
            ' Port 587, with EnableSsl set below, opens the session in plain text and then
            ' upgrades it with STARTTLS.
            Using myMailClient As New SmtpClient(mysmtpHost, mysmtpPort)
            Dim mysmtpEmail As String = My.Settings.SmtpEmail
            Dim mysmtpPassword As String = My.Settings.SmtpPassword
            Dim smtpCredential As New NetworkCredential(mysmtpEmail, mysmtpPassword)

            myMailClient.DeliveryMethod = SmtpDeliveryMethod.Network
            myMailClient.EnableSsl = True
            myMailClient.UseDefaultCredentials = True
            ' This is assigned after UseDefaultCredentials, so the stored settings replace the
            ' default credentials that the flag would otherwise supply.
            myMailClient.Credentials = smtpCredential

            Using objEMailMsg As New MailMessage()
            objEMailMsg.From = New MailAddress("sizing.requests@company.example")
            objEMailMsg.To.Add("sizing.requests@company.example")
            ' Replies go to the address the user typed, while the sender and recipient stay fixed;
            ' an empty or malformed address throws, so SMail returns 1.
            objEMailMsg.ReplyToList.Add(txtFrom.Text.ToString)
            If txtCC.Text.Trim <> String.Empty Then objEMailMsg.CC.Add(txtCC.Text.ToString)
            objEMailMsg.Subject = txtSubject.Text.ToString

            Dim emailMsg As String = txtmessage.Text & System.Environment.NewLine
            objEMailMsg.Body = emailMsg

            myMailClient.Send(objEMailMsg)
            End Using
            End Using
            End Using
            End Using

        Catch ex As Exception
            MsgBox(ex.ToString)
            Return 1
        End Try
        Return 0
    End Function

    Private Sub btnAttch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttch.Click

        Dim result As DialogResult = OpenFileDialog1.ShowDialog()
        If result = DialogResult.OK Then
            Dim fileName As String = OpenFileDialog1.FileName()
            Try
                ' The whole file is read first, so an unreadable file goes to the Catch before its
                ' path is recorded; the window title then shows its character count.
                Dim text As String = File.ReadAllText(fileName)
                lblattach.Text = fileName
                strAttah = fileName
                Me.Text = text.Length.ToString

                Dim attachedFile As New FileInfo(fileName)
                Dim flag As Boolean = attachedFile.Exists
                Dim ga As Boolean = attachedFile.Exists
                Dim mylabel As Double = attachedFile.Length
                ' 5242880 bytes is 5 × 1024 × 1024, so a file of exactly 5 MB is accepted and one
                ' byte more is rejected.
                If mylabel > 5242880 Then
                    MsgBox("EMail cannot send File Size is more than 5 MB ")
                    strAttah = ""
                    lblattach.Text = ""
                    Exit Sub
                End If

            Catch x As Exception
                ' When reading fails, strAttah and the label are cleared.
                Me.Text = "Error"
                strAttah = ""
                lblattach.Text = ""
                MsgBox(x.Message)
            End Try
        End If
    End Sub
End Class
