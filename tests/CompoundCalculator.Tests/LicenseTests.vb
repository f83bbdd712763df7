Imports CompoundCalculator.My
Imports Microsoft.Win32
Imports Xunit

Public Class LicenseTests

    <Theory>
    <InlineData("OK_Button", "True")>
    <InlineData("Cancel_Button", "False")>
    Public Sub FirstRunAsksForTheLicenseAndRecordsTheChoice(ByVal choice As String, ByVal license As String)
        ' Removing the key makes the start look like a first run. Passing False avoids an error
        ' when the key is absent, and the registry lives in Session's temp MONO_REGISTRY_PATH.
        Registry.LocalMachine.DeleteSubKeyTree(CalcRegKey, False)
        Dim enabledBefore, enabledAfter As Boolean
        ' This replaces Session's default answer. It checks that both buttons stay disabled until
        ' read is clicked, then clicks the single control named by choice.
        AnswerLicense = Sub(dialog)
                            enabledBefore = dialog.OK_Button.Enabled Or dialog.Cancel_Button.Enabled
                            dialog.read.PerformClick()
                            enabledAfter = dialog.OK_Button.Enabled And dialog.Cancel_Button.Enabled
                            CType(dialog.Controls.Find(choice, True).Single(), Button).PerformClick()
                        End Sub
        Run(Sub() Calc())
        Assert.False(enabledBefore)
        Assert.True(enabledAfter)
        Dim key As RegistryKey = Registry.LocalMachine.OpenSubKey(CalcRegKey)
        Assert.Equal("1.0", key.GetValue("Version"))
        Assert.Equal(license, key.GetValue("License"))
        ' The Date value is the time of the first run, so it must fall within a minute of now.
        Assert.InRange(Date.Now - CDate(key.GetValue("Date")), TimeSpan.Zero, TimeSpan.FromMinutes(1))
    End Sub

    <Fact>
    Public Sub LaterStartWarnsOnceTheTrialHasPassed()
        ' The first run records the licence with Session's default answer, which is read then OK.
        Run(Sub() Calc())
        ' Backdating the stored date by 40 days makes the next start exceed the trial.
        Registry.LocalMachine.OpenSubKey(CalcRegKey, True).SetValue("Date", Date.Now.AddDays(-40).ToString)
        Run(Sub()
                MyProject.Forms.FrmCalc.Show()
                Assert.Equal({"License expired! You have had this product: 40 days."}, Messages)
                Assert.True(MyProject.Forms.FrmCalc.Visible)
            End Sub)
        ' Resetting the date keeps later tests, which share this registry, from getting the expiry
        ' warning.
        Registry.LocalMachine.OpenSubKey(CalcRegKey, True).SetValue("Date", Date.Now.ToString)
    End Sub
End Class
