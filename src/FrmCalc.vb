' Runs a Windows Forms calculator for compound or simple interest and for annuities, reading the
' amount, the rate in percent, the period and the compounding frequency from text boxes.
' BtnCalculate_Click picks CalculateResults or CalculateAnuity according to the Savings mode. When
' the time view is open, it then fills frmTimeView row by row through CalculateTimeData or
' AnuityTimeData. The input getters store parsed values in the shared Result structure, and
' PutAnswer stores the answer there, so each time-data routine must run after its matching
' calculation to read current values. On load, a key under HKEY_LOCAL_MACHINE records a first-run
' date, which later runs compare against a thirty-day limit.
Imports System.ComponentModel
Imports Microsoft.Win32
Public Class FrmCalc
    ''' <summary>
    ''' Holds the last values parsed by the Get functions and the last answer from PutAnswer; the
    ''' time-view routines read Amount and Answer from here for their fractional-period row.
    ''' </summary>
    Public Structure CalcData
        Public Period As Decimal
        Public Interest As Decimal
        Public Amount As Decimal
        Public Compounding As Decimal
        Public Answer As Decimal
    End Structure
    ''' <summary>
    ''' Text box positions captured once after InitializeComponent; resize_Calc offsets from these
    ''' rather than from the current positions, so repeated resizes do not drift.
    ''' </summary>
    Public Structure TxtInitPositions
        Dim answer As Point
        Dim amount As Point
        Dim interest As Point
        Dim period As Point
        Dim compounding As Point
    End Structure
    ''' <summary>
    ''' True selects compound formulas and False selects simple interest; only switchcomponoff
    ''' changes it.
    ''' </summary>
    Private CompoundingOn As Boolean = True
    Private TimeView As Boolean = False
    ''' <summary>
    ''' Keeps the form's colour while compounding is off, so switchcomponoff can restore it.
    ''' </summary>
    Private frmbackcolor As Color
    ''' <summary>
    ''' Set at the end of the constructor; resize_Calc ignores Resize events raised before InitPos
    ''' is filled.
    ''' </summary>
    Private Initialized As Boolean = False
    Private CalcRegKey As String = "Software\CompoundCalculator"
    Private Const LicenseExpireDays As Integer = 30
    Private PrivateLicense As Boolean = False
    ''' <summary>
    ''' True for savings mode and False for annuity mode; it decides which calculation
    ''' BtnCalculate_Click runs.
    ''' </summary>
    Private Savings As Boolean = True
    ''' <summary>
    ''' True when payments fall at the start of each period (annuity due), False when they fall at
    ''' the end.
    ''' </summary>
    Private BeginningAnuity As Boolean = True
    Private Result As CalcData
    Private InitPos As TxtInitPositions
    ''' <summary>
    ''' SaveInits must follow InitializeComponent because it reads the text box locations the
    ''' designer code sets.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SaveInits()
        Initialized = True
    End Sub
    Public Sub SetPrivateLicense(ByVal License As Boolean)
        PrivateLicense = License
    End Sub
    Private Sub SaveInits()
        InitPos.answer = txtAnswer.Location
        InitPos.amount = txtAmount.Location
        InitPos.interest = txtInterest.Location
        InitPos.compounding = txtCompounding.Location
    End Sub
    ''' <summary>
    ''' In time view the summary result is computed first, because the time-data routines read
    ''' Result.Answer and Result.Amount for their last row.
    ''' </summary>
    Public Sub BtnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCalculate.Click
        If Savings Then
            CalculateResults()
            If TimeView Then
                CalculateTimeData()
                frmTimeView.scrollDataGrid()
            End If
        Else
            CalculateAnuity()
            If TimeView Then
                AnuityTimeData()
                frmTimeView.scrollDataGrid()
            End If
           
        End If
    End Sub
    ''' <summary>
    ''' Compounded future value: 1000 at 6 percent, 12 times a year for 2 years, gives
    ''' 1000*(1.005)^24, about 1127.16; present value divides instead. Without compounding it uses
    ''' simple interest: the future amount is 1000*(1+0.06*2)=1120 and the present amount is
    ''' 1000-120=880.
    ''' </summary>
    Public Sub CalculateResults()
        Dim amount, answer, interest, period, compounding As Decimal
        amount = GetAmount()
        interest = GetInterest()
        period = GetPeriod()
        compounding = GetCompounding()
        ' Any invalid input clears only the offending field and exits, leaving txtAnswer and
        ' Result.Answer unchanged.
        If (interest < 0 Or amount < 0 Or period < 0 Or compounding < 1) Then
            MsgBox(" Negative Values are not Permitted")
            If interest < 0 Then
                txtInterest.Text = ""
            End If
            If amount < 0 Then
                txtAmount.Text = ""
            End If
            If period < 0 Then
                txtPeriod.Text = ""
            End If
            If compounding < 1 Then
                txtCompounding.Text = "1"
                compounding = 1
            End If
            Exit Sub
        End If
        If (CompoundingOn) Then
            txtCompounding.Enabled = True
            If rbFutureValue.Checked Then
                ' The ^ operator works in Double, so CDec converts back; a result beyond the
                ' Decimal range raises an OverflowException that propagates to the caller.
                answer = CDec(amount * (1 + interest / (100 * compounding)) ^ (period * compounding))
            Else
                answer = CDec(amount / (1 + interest / (100 * compounding)) ^ (period * compounding))
            End If
            
        End If
        If (Not CompoundingOn) Then
            ' Frequency plays no part in simple interest, so the field is disabled and emptied;
            ' GetCompounding then reads 1 from the empty box.
            txtCompounding.Enabled = False
            txtCompounding.Text = ""
            If rbFutureValue.Checked Then
                answer = amount * (1 + (interest / 100) * (period))
            Else
                answer = amount - (amount * (interest / 100)) * period
            End If
           
        End If
        If TimeView Then
            frmTimeView.Refresh()
        End If
        PutAnswer(answer)
    End Sub
    Private Sub sTimeView()
        ' Moving to the first and then the last row leaves the binding source positioned on the
        ' newest row.
        frmTimeView.CalcBindingSource.MoveFirst()
        frmTimeView.CalcBindingSource.MoveLast()
    End Sub
    Private Sub PutAnswer(ByVal Answer As Decimal)
        ' Stored unformatted for the time-view routines, while the text box shows it in the
        ' current culture's currency format.
        Result.Answer = Answer
        txtAnswer.Text = Answer.ToString("C")
        
    End Sub
    ''' <summary>
    ''' Empty text returns 0 with no message; unparsable text shows a message, clears the box and
    ''' also returns 0. Result.Amount changes only on a successful parse.
    ''' </summary>
    Private Function GetAmount() As Decimal
        If txtAmount.Text <> "" Then
            Try
                Result.Amount = CDec(txtAmount.Text)
                Return Result.Amount
            Catch ex As Exception
                MsgBox("The value for Amount was not a proper number")
                txtAmount.Text = ""
            End Try
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Empty, unparsable or below-1 input all yield 1, and the box is reset to 1 in the last two
    ''' cases, so callers never receive a frequency under 1.
    ''' </summary>
    Private Function GetCompounding() As Decimal
        If txtCompounding.Text <> "" Then
            Try
                Result.Compounding = CDec(txtCompounding.Text)
                If Result.Compounding < 1 Then
                    txtCompounding.Text = "1"
                    Return 1
                End If
                Return Result.Compounding
            Catch ex As Exception
                MsgBox("The value for Compounding was not a proper number")
                txtCompounding.Text = "1"
            End Try
        End If
        Return 1
       
    End Function
    ''' <summary>
    ''' Same pattern as GetAmount; the rate is a percentage, which the callers divide by 100.
    ''' </summary>
    Private Function GetInterest() As Decimal
        If txtInterest.Text <> "" Then
            Try
                Result.Interest = CDec(txtInterest.Text)
                Return Result.Interest
            Catch ex As Exception
                MsgBox("The value for Interest was not a proper number")
                txtInterest.Text = ""
            End Try
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Same pattern as GetAmount; fractional values are accepted, and the time-data routines show
    ''' the fraction as one extra final row.
    ''' </summary>
    Private Function GetPeriod() As Decimal
        If txtPeriod.Text <> "" Then
            Try
                Result.Period = CDec(txtPeriod.Text)
                Return Result.Period
            Catch ex As Exception
                MsgBox("The value for Period was not a proper number")
                txtPeriod.Text = ""
            End Try
        End If
        Return 0
    End Function
    ''' <summary>
    ''' If starting the help file throws, for example because it is not found relative to the
    ''' working directory, helpmissing is shown instead.
    ''' </summary>
    Public Sub BtnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHelp.Click
        Try
            Process.Start("investmentcompoundcalc.chm")
        Catch ex As Exception
            helpmissing.Show()
        End Try
       
    End Sub
    Private Sub BtnCompounding_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCompounding.Click
      
        switchcomponoff()
    End Sub
    ''' <summary>
    ''' Flips between compound and simple interest. The back colour is saved before it is
    ''' overwritten, and the strict alternation on CompoundingOn ensures it is saved once per
    ''' off-switch, so the two branches must stay mirrored.
    ''' </summary>
    Private Sub switchcomponoff()
        If CompoundingOn Then
            CompoundingOn = False
            BtnCompounding.Text = "Compounding OFF  "
            Me.Text = "OFF Compounding OFF! "
            frmbackcolor = BackColor
            BackColor = Color.Coral
            txtCompounding.Text = "1"
            txtCompounding.Enabled = False
            rbFutureValue.Text = "Future Amount"
            rbPresentValue.Text = "Present Amount"
            MsgBox("You have Turned Off Compounding!")
        Else
            CompoundingOn = True
            Me.Text = "InvestorCompoundingCalc"
            BtnCompounding.Text = "Compounding ON  "
            BackColor = frmbackcolor
            txtCompounding.Text = "1"
            txtCompounding.Enabled = True
            rbFutureValue.Text = "Future Value"
            rbPresentValue.Text = "Present Value"
        End If
    End Sub
    ''' <summary>
    ''' End stops the whole application, including frmTimeView and any other open form, rather than
    ''' closing only this form.
    ''' </summary>
    Private Sub FrmCalc_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub
    ''' <summary>
    ''' Turning the view on places frmTimeView against this form's right edge and recalculates at
    ''' once; TimeView is set before BtnCalculate_Click so that the rows get filled.
    ''' </summary>
    Private Sub BtnTimeView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTimeView.Click
        Dim myfont, myfontOff As Font
        Dim mypoint As Point
        myfont = New Font("Times New Roman", 10)
        myfontOff = New Font("Times New Roman", 12.75)
        If TimeView Then
            TimeView = False
            BtnTimeView.Text = "Time View"
            BtnTimeView.Font = myfontOff
            frmTimeView.Hide()
        Else
            TimeView = True
            BtnTimeView.Text = "Time View On"
            BtnTimeView.Font = myfont
            mypoint.X = Location.X + Me.Width
            mypoint.Y = Location.Y
            frmTimeView.Location = mypoint
           
            frmTimeView.Show()
            
            BtnCalculate_Click(sender, e)
            frmTimeView.scrollDataGrid()
        End If
    End Sub
    ''' <summary>
    ''' Builds the step-by-step table. answer starts at 1 as a growth factor, multiplied or divided
    ''' once per compounding step, and each row passes the step, answer*amount-amount and
    ''' answer*amount. For 1000 at 12 percent, four times a year over 1.5, the factors are 1.03,
    ''' 1.0609, 1.0927 and 1.1255, followed by a row at 1.5 taken from Result.
    ''' </summary>
    Public Sub CalculateTimeData()
        Dim amount, answer, interest, period, compounding, temp_answer As Decimal
        Dim i As Integer
        Dim last_period As Decimal
        amount = GetAmount()
        interest = GetInterest()
        period = GetPeriod()
        compounding = GetCompounding()
        answer = 1
        If (interest < 0 Or amount < 0 Or period < 0 Or compounding < 1) Then
            MsgBox(" Negative Values are not Permitted")
            If interest < 0 Then
                txtInterest.Text = ""
            End If
            If amount < 0 Then
                txtAmount.Text = ""
            End If
            If period < 0 Then
                txtPeriod.Text = ""
            End If
            If compounding < 1 Then
                txtCompounding.Text = "1"
            End If
            Exit Sub
        End If
        ' Keeps the whole number of periods: 2.5 Mod 1 is 0.5, so last_period is 2, and the
        ' fraction is added afterwards as a single row.
        last_period = CInt(period - (period Mod 1))
        
        frmTimeView.addrow(0, 0, 0)
        frmTimeView.addrow(period, interest, amount)
        If CompoundingOn Then
            If rbFutureValue.Checked Then
                For i = 1 To last_period * compounding
                    answer = answer * (1 + interest / (100 * compounding))
                    frmTimeView.addrow(i, (answer * amount - amount), answer * amount)
                    frmTimeView.Refresh()
                Next
            Else
                For i = 1 To last_period * compounding
                    answer = answer / (1 + interest / (100 * compounding))
                    frmTimeView.addrow(i, (answer * amount - amount), answer * amount)
                    frmTimeView.Refresh()
                Next
            End If
           
            ' A nonzero Decimal remainder converts to True, so this row appears only for a
            ' fractional period; it reuses Result, so CalculateResults must have run first with
            ' the same inputs.
            If period Mod 1 Then
                frmTimeView.addrow(period, Result.Answer - Result.Amount, Result.Answer)
            End If
        End If
        If Not (CompoundingOn) Then
            If rbFutureValue.Checked Then ' Future Amount
                ' Simple interest per whole period; row i holds i periods of interest and the
                ' amount plus or minus that interest, so 1000 at 6 percent gives 60 and 1060, then
                ' 120 and 1120.
                temp_answer = amount * (interest / 100)
                For i = 1 To last_period
                    answer = i * temp_answer
                    frmTimeView.addrow(i, answer, answer + amount)
                    frmTimeView.Refresh()
                Next
            Else ' Present Amount
                temp_answer = amount * (interest / 100)
                For i = 1 To last_period
                    answer = i * temp_answer
                    frmTimeView.addrow(i, answer, amount - answer)
                    frmTimeView.Refresh()
                Next
            End If
            If period Mod 1 Then
                frmTimeView.addrow(period, Result.Answer - Result.Amount, Result.Answer)
            End If
        End If
        If TimeView Then
            sTimeView()
            frmTimeView.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Widths follow the form width. Fonts scale with height only when Height/22 lies strictly
    ''' between 4 and 22, that is for heights from 89 to 483; at height 440 the answer font is about
    ''' 24.4 points, the label 14.7 and the inputs 20.
    ''' </summary>
    Private Sub resize_Calc() Handles Me.Resize
        If Not Initialized Then Exit Sub
        txtAnswer.Width = Me.Width - 60
        txtAmount.Width = Me.Width - 60
        txtInterest.Width = Me.Width - 60
        txtCompounding.Width = (Me.Width / 2) - 38
        Dim Ansloc, amountloc, interestloc, compoundingloc As Point
        Const factor As Integer = 12
        ' Period goes 15 pixels right of the compounding box on the same row, so it must be placed
        ' after the compounding width is updated.
        txtPeriod.Location = New Point(txtCompounding.Width + txtCompounding.Location.X + 15, InitPos.compounding.Y - Me.Height / factor)
        txtPeriod.Width = (Me.Width / 2) - 38
        lblPosition.Text = Me.Width.ToString & " " & Me.Height.ToString()
        If Not ((Me.Height / 22 < 22) And (Me.Height / 22 > 4)) Then GoTo skipfont
        txtAnswer.Font = New Font("Times New Roman", CSng(Me.Height / 18))
        lblanswer.Font = New Font("Times New Roman", CSng(Me.Height / 30))
        txtAmount.Font = New Font("Times New Roman", CSng(Me.Height / 22))
        txtInterest.Font = New Font("Times New Roman", CSng(Me.Height / 22))
        txtPeriod.Font = New Font("Times New Roman", CSng(Me.Height / 22))
        txtCompounding.Font = New Font("Times New Roman", CSng(Me.Height / 22))
        
skipfont:
        ' Each box moves up from its initial position by a twelfth of the form height, except
        ' amount, which sits below the answer's initial position by an eighteenth of the height.
        Ansloc = New Point(txtAnswer.Location.X, InitPos.answer.Y - Me.Height / factor)
        amountloc = New Point(txtAmount.Location.X, InitPos.answer.Y + Me.Height / 18)
        interestloc = New Point(txtInterest.Location.X, InitPos.interest.Y - Me.Height / factor)
        compoundingloc = New Point(txtCompounding.Location.X, InitPos.compounding.Y - Me.Height / factor)
        txtAnswer.Location = Ansloc
        txtAmount.Location = amountloc
        txtInterest.Location = interestloc
        txtCompounding.Location = compoundingloc
    End Sub

    ''' <summary>
    ''' Creates the subkey under HKEY_LOCAL_MACHINE only when it cannot be opened for writing;
    ''' writing there usually needs administrator rights, and a failure raises an exception to the
    ''' caller.
    ''' </summary>
    Private Sub CreateRegKey(ByVal RegStr As String)
        Dim key As RegistryKey = Registry.LocalMachine.OpenSubKey(RegStr, True)
        If key Is Nothing Then
            key = Registry.LocalMachine.CreateSubKey(RegStr, RegistryKeyPermissionCheck.ReadWriteSubTree)
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the subkey opens for writing; the first-run branch of FrmCalc_Load runs
    ''' only when this returns False.
    ''' </summary>
    Private Function CheckRegKey(ByVal RegStr As String) As Boolean
        Dim key As RegistryKey = Registry.LocalMachine.OpenSubKey(RegStr, True)
        If key Is Nothing Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Writes MyData when the value is missing (Nothing converts to 0) or zero, and also when CInt
    ''' fails, through the Catch; a stored nonzero number is left as is. A stored date string fails
    ''' CInt, so Date is rewritten on each call.
    ''' </summary>
    Private Sub SetReg(ByVal RegStr As String, ByVal MyKey As String, ByVal MyData As String)

        Dim key As RegistryKey = Registry.LocalMachine.OpenSubKey(RegStr, True)
        Try
            'check to see if key exists
            Dim obj As Object
            obj = key.GetValue(MyKey)
            Dim intKey As Integer = CInt(obj)
            If intKey = 0 Then
                key.SetValue(MyKey, MyData)
            End If

        Catch err As Exception
            key.SetValue(MyKey, MyData)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the stored value, or MyData when the value name is absent; the subkey must already
    ''' exist.
    ''' </summary>
    Private Function GetReg(ByVal RegStr As String, ByVal MyKey As String, ByVal MyData As String) As String
        Dim obj As Object
        Dim key As RegistryKey = Registry.LocalMachine.OpenSubKey(RegStr, True)
        obj = key.GetValue(MyKey)
        Dim str As String = obj
        str = key.GetValue(MyKey, MyData)
        Return str
    End Function
    ''' <summary>
    ''' On first run, shows LicenseDialog modally and then records the version, the start date and
    ''' the current PrivateLicense flag.
    ''' </summary>
    Private Sub FrmCalc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Today As Date = Date.Now
        If Not CheckRegKey(CalcRegKey) Then
            LicenseDialog.ShowDialog()
            CreateRegKey(CalcRegKey)
            SetReg(CalcRegKey, "Version", "1.0")
            SetReg(CalcRegKey, "Date", Today.ToString)
            SetReg(CalcRegKey, "License", PrivateLicense.ToString)

        Else
            Dim string_date As String = GetReg(CalcRegKey, "Date", Today.ToString)
            ' The date was written by Today.ToString and is parsed by CDate, both using the
            ' current culture's format.
            Dim StartDate As Date = ConvertDateTime(string_date)
            Dim Diffdate As System.TimeSpan = Today.Subtract(StartDate)
            ' CInt rounds the fractional day count to the nearest integer, so 29.6 days counts as
            ' 30 and shows the message; loading continues after it.
            Dim dayspast As Integer = CInt(Diffdate.TotalDays.ToString)
            Dim License As String = GetReg(CalcRegKey, "License", 1)
            If dayspast >= LicenseExpireDays Then
                MsgBox("License expired! You have had this product: " & dayspast.ToString & " days.")
               
            End If

        End If

    End Sub
    Private Function ConvertDateTime(ByVal CDT As String) As Date
        Dim mydate As Date
        mydate = CDate(CDT)
        Return mydate
    End Function

    ''' <summary>
    ''' Entering annuity mode hides the frequency field, shows the beginning/end choice, locks the
    ''' compounding button and forces compounding on, so CalculateAnuity and AnuityTimeData always
    ''' reach their compound branch.
    ''' </summary>
    Private Sub btnSavings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavings.Click
        If Savings Then
            Savings = False
            btnSavings.Text = "Anuity"
            BtnCompounding.Enabled = False
            ToggleFrequency(False)
            ToggleLableFrequencyOn(False)
            BeginEndRadio(True)
            If Not CompoundingOn Then switchcomponoff()
        Else
            BtnCompounding.Enabled = True
            ToggleLableFrequencyOn(True)
            Savings = True
            btnSavings.Text = "Savings"
            BeginEndRadio(False)
            ToggleFrequency(True)
        End If
       
    End Sub

    Private Sub ToggleLableFrequencyOn(ByVal switch As Boolean)
        If switch Then lblcompound.Visible = True Else lblcompound.Visible = False
    End Sub
    Private Sub ToggleFrequency(ByVal switch As Boolean)
        txtCompounding.Visible = switch
    End Sub
    ''' <summary>
    ''' Uses the rate per payment period; the frequency is read and validated but does not enter the
    ''' formulas. For 100 per period at 5 percent over 3 periods, future value is 315.25 at end of
    ''' period and 331.01 at beginning, and present value is 272.32 and 285.94.
    ''' </summary>
    Public Sub CalculateAnuity()
        Dim amount, answer, interest, period, compounding, tinterest As Decimal
        amount = GetAmount()
        interest = GetInterest()
        period = GetPeriod()
        compounding = GetCompounding()
        If (interest < 0 Or amount < 0 Or period < 0 Or compounding < 1) Then
            MsgBox(" Negative Values are not Permitted")
            If interest < 0 Then
                txtInterest.Text = ""
            End If
            If amount < 0 Then
                txtAmount.Text = ""
            End If
            If period < 0 Then
                txtPeriod.Text = ""
            End If
            If compounding < 1 Then
                txtCompounding.Text = "1"
                compounding = 1
            End If
            Exit Sub
        End If
        tinterest = interest / 100
        If (CompoundingOn) Then
            txtCompounding.Enabled = True
            If rbFutureValue.Checked Then ' Future Value
                If Not BeginningAnuity Then
                    ' With zero interest the expression is 0/0 in Double and CDec throws. The
                    ' catch then gives the sum of the payments.
                    Try
                        answer = CDec(amount * (((1 + tinterest) ^ period - 1) / tinterest))
                    Catch ex As Exception
                        If tinterest = 0 Then answer = amount * period
                    End Try

                Else
                    Try
                        answer = CDec(amount * (((1 + tinterest) ^ period - 1) / tinterest) * (1 + tinterest))
                    Catch ex As Exception
                        If tinterest = 0 Then answer = amount * period
                    End Try

                End If
            Else
                If BeginningAnuity = False Then
                    Try
                        answer = CDec(amount * ((1 - (1 / (1 + tinterest)) ^ period) / tinterest))
                    Catch ex As Exception
                        If tinterest = 0 Then answer = amount * period

                    End Try
                Else
                    Try
                        answer = CDec(amount * ((1 - (1 / (1 + tinterest)) ^ period) / tinterest) * (1 + tinterest))
                    Catch ex As Exception
                        If tinterest = 0 Then answer = amount * period
                    End Try

                End If
            End If
        End If
        
        If TimeView Then
            frmTimeView.Refresh()

        End If
        PutAnswer(answer)
    End Sub
    ''' <summary>
    ''' For future value, the balance accumulates each period. For present value, it starts from the
    ''' closed-form value, and each row adds interest and removes one payment, ending near zero:
    ''' 272.32, 185.94, 95.24, 0 at end of period, and 285.94, 195.24, 100.00, 0 at beginning.
    ''' </summary>
    Public Sub AnuityTimeData()
        Dim amount, answer, interest, period, compounding, tinterest As Decimal
        Dim i As Integer
        Dim last_period As Decimal
        amount = GetAmount()
        interest = GetInterest()
        period = GetPeriod()
        compounding = GetCompounding()
        answer = 1
        tinterest = interest / 100
        ' Unlike the savings routine, invalid input does not exit here: it adds no rows but still
        ' reaches the TimeView refresh below.
        If (interest < 0 Or amount < 0 Or period < 0 Or compounding < 1) Then
            MsgBox(" Negative Values are not Permitted")
            If interest < 0 Then
                txtInterest.Text = ""
            End If
            If amount < 0 Then
                txtAmount.Text = ""
            End If
            If period < 0 Then
                txtPeriod.Text = ""
            End If
            If compounding < 1 Then
                txtCompounding.Text = "1"
            End If
        Else
            last_period = CInt(period - (period Mod 1))

            frmTimeView.addrow(0, 0, 0)
            frmTimeView.addrow(period, interest, amount)
            If CompoundingOn Then
                If rbFutureValue.Checked Then ' Future Vaule
                    answer = 0
                    ' Row-by-row accumulation. For whole periods, the last row equals the closed
                    ' form CalculateAnuity uses for the same Beginning/End choice. For 100 at 5%,
                    ' the Beginning branch gives 105, 215.25, 331.01 and the End branch gives 100,
                    ' 205, 315.25.
                    For i = 1 To last_period
                        If Not BeginningAnuity Then ' Ordinary Annuity
                            answer = ((answer * tinterest) + answer + amount)
                            frmTimeView.addrow(i, amount, answer)
                        Else ' Annuity Due
                            answer = (((answer + amount) * tinterest) + answer + amount)
                            frmTimeView.addrow(i, amount, answer)
                        End If
                        frmTimeView.Refresh()
                    Next
                Else  ' Present Value
                    If Not BeginningAnuity Then
                        answer = PVAnuity(amount, tinterest, period)
                        ' Rows run from 0 to last_period, one more than the future-value loop, so
                        ' the starting present value appears as row 0.
                        For i = 0 To last_period
                            frmTimeView.addrow(i, amount, answer)
                            answer = ((answer) + (answer * tinterest)) - amount
                            frmTimeView.Refresh()
                        Next

                    
                    Else
                        answer = PVAnuityBegin(amount, tinterest, period)
                        For i = 0 To last_period
                            frmTimeView.addrow(i, amount, answer)
                            ' Annuity due: the payment comes off before the period's interest is
                            ' applied, the reverse order of the end-of-period branch.
                            answer = (answer - amount)
                            answer = answer * (1 + tinterest)
                            frmTimeView.Refresh()
                        Next
                    End If
                End If
                ' Same fractional-period row as CalculateTimeData, built from Result, so
                ' CalculateAnuity must run first.
                If period Mod 1 Then
                    frmTimeView.addrow(period, Result.Answer - Result.Amount, Result.Answer)
                End If
            End If
        End If
        If TimeView Then
            sTimeView()
            frmTimeView.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' At zero interest, where the formula throws, returns the sum of the payments.
    ''' </summary>
    Private Function PVAnuity(ByVal Amt As Decimal, ByVal tinterest As Decimal, ByVal period As Decimal) As Decimal
        Dim answer As Decimal
        Try
            answer = CDec(Amt * ((1 - (1 / (1 + tinterest)) ^ period) / tinterest))
        Catch ex As Exception
            If tinterest = 0 Then answer = Amt * period
        End Try
        Return answer
        
    End Function
    ''' <summary>
    ''' The annuity-due present value is the ordinary value times one period's growth, 272.32*1.05 =
    ''' 285.94; at zero interest the factor is 1, so the sum of the payments is kept.
    ''' </summary>
    Private Function PVAnuityBegin(ByVal amt As Decimal, ByVal tinterest As Decimal, ByVal period As Decimal) As Decimal
        Dim answer As Decimal
        answer = PVAnuity(amt, tinterest, period) * (1 + tinterest)
        Return answer
    End Function
    ''' <summary>
    ''' End-of-period future value, 315.25 for 100 at 5 percent over 3 periods, with the same
    ''' zero-interest fallback as PVAnuity.
    ''' </summary>
    Private Function FVAnuity(ByVal Amt As Decimal, ByVal tinterest As Decimal, ByVal period As Decimal) As Decimal
        Dim answer As Decimal
        Try
            answer = CDec(Amt * (((1 + tinterest) ^ period - 1) / tinterest))
        Catch ex As Exception
            If tinterest = 0 Then answer = Amt * period
        End Try
        Return answer
    End Function
    ''' <summary>
    ''' Shows or hides the beginning/end controls together; only annuity mode turns them on.
    ''' </summary>
    Private Sub BeginEndRadio(ByVal Turn_On As Boolean)
        If Turn_On Then
            btnBeginning.Visible = True
            btnEnd.Visible = True
            AnuityRadioGroup.Visible = True
        Else
            btnBeginning.Visible = False
            btnEnd.Visible = False
            AnuityRadioGroup.Visible = False

        End If
    End Sub
    ''' <summary>
    ''' Reads both radios, so either click handler settles the flag; when neither is checked, the
    ''' previous value stays.
    ''' </summary>
    Private Sub AnuityBeginEndButtonClick()
        If btnBeginning.Checked Then
            BeginningAnuity = True
        End If
        If btnEnd.Checked Then
            BeginningAnuity = False
        End If
    End Sub
    Private Sub btnBeginning_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBeginning.Click
        AnuityBeginEndButtonClick()
    End Sub

    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        AnuityBeginEndButtonClick()
    End Sub
End Class
