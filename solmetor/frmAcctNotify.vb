''' <summary>
''' Licence notice form for the time clock. On load it asks csRegistration whether the trial has
''' expired, then picks the message and the cancel button's caption to match. That caption later
''' decides whether cancelling ends the whole program or only closes the form. Activate sends the
''' typed email to a web service, and a True reply runs ActivateSys and then ends the program.
''' </summary>
Public Class frmAcctNotify
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start("https://www.zalvoro.example/pricing.aspx")
    End Sub

    Private Sub frmAcctNotify_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim co As csCompany = New csCompany
        Dim co2 As csRegistration

        co2 = New csRegistration

        co2.CheckLicense()
        If co2.IsExpired = True Then
            lblMessage.Text = "Thank you for using the PRIREVEL Time Clock 30-Day trial. Your demo has Expired. To purchase PRIREVEL Time Clock now simply click on the link below. If you have already purchased PRIREVEL Time Clock and would like to activate your full version simply enter the email address you used when purchasing below and click Activate"
        Else
            lblMessage.Text = "Thank you for using the PRIREVEL Time Clock Free Edition, this version allows you to manage up to 3 active employees. To purchase PRIREVEL Time Clock now and remove this limitation simply click on the link below. If you have already purchased PRIREVEL Time Clock and would like to activate your full version simply enter the email address you used when purchasing below and click Activate."
            ' Only the free-edition path renames the button, and cmdCancel_Click tells the two
            ' cases apart by this caption alone.
            cmdCancel.Text = "Continue"
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Any caption other than Continue means the trial has expired, so End stops the
        ' application instead of letting it go on.
        If cmdCancel.Text <> "Continue" Then
            End
        Else
            Me.Close()
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim r As csRegistration = New csRegistration

        Try
            If CheckAct(Me.txtUserName.Text) = True Then
                r.ActivateSys()
                MessageBox.Show("Your system activativation is complete PRIREVEL Time Clock will now close to allow the changes to take affect.")

                End
            Else
                MessageBox.Show("The information you have enter wasn't found in our active customer database.")


            End If

        Catch
            ' CheckAct catches its own exceptions, so errors here come from ActivateSys or the
            ' message box. Error 5 gets a network notice, and any other nonzero number is shown
            ' with its description.
            If Err.Number = 5 Then
                MessageBox.Show("PRIREVEL Time Clock was not able to connect to your server and will connect locally.", "Network Connection", MessageBoxButtons.OK)

                Err.Clear()
            ElseIf Err.Number Then
                MessageBox.Show(Err.Number & " " & Err.Description)
                Err.Clear()
            End If
        End Try
    End Sub
    Private Function CheckAct(ByVal sEmail As String) As Boolean
        Try
            Dim i As Long

            i = 1000

            Dim ws As New com.zalvoro.www.Service

            Dim intCompCode As Boolean

            ' Any exception from the service call turns into False, so the caller reports a failed
            ' connection as an unknown customer.
            intCompCode = ws.ActivatePRIREVEL("YOUR_SERVICE_KEY", sEmail, "")

            Return intCompCode
        Catch ex As Exception
            Err.Clear()
            Return False
        End Try


    End Function
End Class
