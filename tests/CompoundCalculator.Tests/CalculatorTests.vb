Imports CompoundCalculator.My
Imports Xunit

Public Class CalculatorTests

    <Fact>
    Public Sub CompoundSavingsGivesFutureAndPresentValue()
        Run(Sub()
                ' The inputs are 1000 at 6% compounded 12 times a year for 2 years, so 1000 ×
                ' 1.005^24 gives 1127.16, and 1000 / 1.12716 gives the present value 887.19.
                Dim form As FrmCalc = Calc("1000", "6", "12", "2")
                form.BtnCalculate_Click(form.BtnCalculate, EventArgs.Empty)
                ' Money formats with the current culture's currency, so the assertion compares the
                ' box's text, not a number.
                Assert.Equal(Money(1127.16D), form.txtAnswer.Text)
                form.rbPresentValue.Checked = True
                form.BtnCalculate_Click(form.BtnCalculate, EventArgs.Empty)
                Assert.Equal(Money(887.19D), form.txtAnswer.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub CompoundingToggleSwitchesToSimpleInterestAndBack()
        Run(Sub()
                Dim form As FrmCalc = Calc("1000", "6", "1", "2")
                Dim color As Color = form.BackColor
                ' The toggle raises a modal message box, which Session's timer records in Messages
                ' and closes so PerformClick returns.
                form.BtnCompounding.PerformClick()
                Assert.Equal({"You have Turned Off Compounding!"}, Messages)
                Assert.Equal("OFF Compounding OFF! ", form.Text)
                Assert.Equal(Color.Coral, form.BackColor)
                Assert.Equal("Future Amount", form.rbFutureValue.Text)
                form.BtnCalculate_Click(form.BtnCalculate, EventArgs.Empty)
                ' With compounding off, 6% of 1000 is added once per year: 1000 + 60 × 2 = 1120.
                ' The present value takes the same 120 off: 1000 − 120 = 880.
                Assert.Equal(Money(1120D), form.txtAnswer.Text)
                form.rbPresentValue.Checked = True
                form.BtnCalculate_Click(form.BtnCalculate, EventArgs.Empty)
                Assert.Equal(Money(880D), form.txtAnswer.Text)

                ' A second click restores the form's title, colour and radio text, so the toggle
                ' has exactly two states.
                form.BtnCompounding.PerformClick()
                Assert.Equal("InvestorCompoundingCalc", form.Text)
                Assert.Equal(color, form.BackColor)
                Assert.Equal("Present Value", form.rbPresentValue.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SavingsToggleSwitchesToAnnuityPresentValue()
        Run(Sub()
                ' These are payments of 100 at 5% for 3 periods. Savings mode starts with payments
                ' at the beginning: 272.32 × 1.05 = 285.94, and switching to end payments gives
                ' 272.32.
                Dim form As FrmCalc = Calc("100", "5", "1", "3")
                form.btnSavings.PerformClick()
                Assert.False(form.txtCompounding.Visible)
                Assert.True(form.btnBeginning.Visible)
                form.rbPresentValue.Checked = True
                form.BtnCalculate_Click(form.BtnCalculate, EventArgs.Empty)
                Assert.Equal(Money(285.94D), form.txtAnswer.Text)
                form.btnEnd.PerformClick()
                form.BtnCalculate_Click(form.BtnCalculate, EventArgs.Empty)
                Assert.Equal(Money(272.32D), form.txtAnswer.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub InputChecksClearWhatIsWrong()
        Run(Sub()
                ' Each bad box gets its own message, Amount before Compounding. The interest of 6
                ' passes, and the answer falls back to zero.
                Dim form As FrmCalc = Calc("abc", "6", "abc", "2")
                form.BtnCalculate_Click(form.BtnCalculate, EventArgs.Empty)
                Assert.Equal({"The value for Amount was not a proper number", "The value for Compounding was not a proper number"}, Messages)
                Assert.Equal("", form.txtAmount.Text)
                Assert.Equal("1", form.txtCompounding.Text)
                Assert.Equal(Money(0D), form.txtAnswer.Text)

                Messages.Clear()
                form.txtAmount.Text = "1000"
                ' Only the negative-value message is recorded, but the 0.5 compounding is still
                ' reset to 1.
                form.txtInterest.Text = "-6"
                form.txtCompounding.Text = "0.5"
                form.BtnCalculate_Click(form.BtnCalculate, EventArgs.Empty)
                Assert.Equal({" Negative Values are not Permitted"}, Messages)
                Assert.Equal("", form.txtInterest.Text)
                Assert.Equal("1000", form.txtAmount.Text)
                Assert.Equal("1", form.txtCompounding.Text)
                Assert.Equal(Money(0D), form.txtAnswer.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub HelpShowsHelpMissingWhenTheHelpFileCannotOpen()
        Run(Sub()
                Dim form As FrmCalc = Calc()
                ' Hiding the help form first lets the Visible check prove that the click showed
                ' it.
                MyProject.Forms.helpmissing.Hide()
                form.BtnHelp_Click(form.BtnHelp, EventArgs.Empty)
                Assert.True(MyProject.Forms.helpmissing.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ResizingLaysOutTheBoxesAgain()
        Run(Sub()
                Dim form As FrmCalc = Calc()
                ' At 600 × 400 the answer box is 60 narrower than the form. The amount font is
                ' scaled to height / 22 and keeps the label's family, compared to 3 decimals.
                form.Size = New Size(600, 400)
                Assert.Equal(540, form.txtAnswer.Width)
                Assert.Equal("600 400", form.lblPosition.Text)
                Assert.Equal(form.lblAmount.Font.FontFamily, form.txtAmount.Font.FontFamily)
                Assert.Equal(400 / 22, form.txtAmount.Font.Size, 3)
            End Sub)
    End Sub
End Class
