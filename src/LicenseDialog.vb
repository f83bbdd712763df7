''' <summary>
''' A license-choice dialog whose text is refilled each time it is activated. Reading the agreement
''' opens a help file and enables OK and Cancel, which store True or False through
''' FrmCalc.SetPrivateLicense before closing. Quit ends the program.
''' </summary>
Public Class LicenseDialog

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        FrmCalc.SetPrivateLicense(True)
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        FrmCalc.SetPrivateLicense(False)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Activated fires every time the dialog regains focus, so the text is rewritten each time.
    ''' </summary>
    Private Sub Dialog1_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Activated
        TextBox1.Text = "Click 'Read License Agreement' to read the license agreement." & vbCr & _
                        "If you agree with the license agreement either click 'Try for 30 days' for non-home use or " & _
                        "'Home Use' to use this software on your home computer . If you do not " & _
                        "agree with the terms of this license click 'Quit'"
    End Sub

    ''' <summary>
    ''' End stops the program at once, without raising the forms' closing events.
    ''' </summary>
    Private Sub quit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles quit.Click
        End
    End Sub

    Private Sub read_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles read.Click
        Dim licenseFile As New Process
        ' The buttons are enabled before the Try, so they stay enabled even when the file fails to
        ' open.
        OK_Button.Enabled = True
        Cancel_Button.Enabled = True
        Try
            ' The relative file name is resolved against the current working directory.
            System.Diagnostics.Process.Start("LicenseAgreement.chm")
        Catch ex As Exception
            helpmissing.Show()

        End Try

    End Sub
End Class
