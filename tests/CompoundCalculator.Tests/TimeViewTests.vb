Imports System.IO
Imports CompoundCalculator.My
Imports Xunit

Public Class TimeViewTests
    ''' <summary>
    ''' The stub connection opens this file name in the program folder as SQLite and creates it from
    ''' calcdata.sql if it is missing.
    ''' </summary>
    Private Shared ReadOnly Database As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "calcdata.mdb")

    Public Sub New()
        ' xUnit builds a new instance for each test, so every test starts without a database file.
        File.Delete(Database)
    End Sub

    ''' <summary>
    ''' Opens the Time View with the TimeView button and returns its rows' totals, rounded to cents.
    ''' </summary>
    Private Shared Function OpenTimeView(ByVal form As FrmCalc) As Decimal()
        ' The button toggles the view: the first click opens it and a second click hides it.
        form.BtnTimeView.PerformClick()
        Return Totals()
    End Function

    Private Shared Function Totals() As Decimal()
        ' Totals come from the view's data set rather than the grid. Math.Round defaults to
        ' rounding half to even.
        Return MyProject.Forms.frmTimeView.CalcdataDataSet.calc.Cast(Of calcdataDataSet.calcRow).Select(Function(row) Math.Round(row.Total, 2)).ToArray()
    End Function

    <Fact>
    Public Sub TimeViewShowsOneRowPerCompoundingStep()
        Run(Sub()
                Dim form As FrmCalc = Calc("1000", "6", "12", "2")
                Dim totals As Decimal() = OpenTimeView(form)
                Dim view As frmTimeView = MyProject.Forms.frmTimeView
                Assert.True(view.Visible)
                ' The view opens against the calculator's right edge, level with its top.
                Assert.Equal(New Point(form.Right, form.Top), view.Location)
                view.Size = New Size(500, 400)
                ' After resizing, the grid still fits inside the client area.
                Assert.True(view.vTimeView.Bottom < view.ClientSize.Height AndAlso view.vTimeView.Right < view.ClientSize.Width)
                ' The red row for period 0, the row of the inputs, then 24 monthly steps.
                Assert.Equal(26, totals.Length)
                Assert.Equal(1127.16D, totals.Last())
                ' Only period 0's total cell is coloured IndianRed.
                Assert.Equal(Color.IndianRed, view.vTimeView.Rows(0).Cells(1).Style.BackColor)
                Assert.NotEqual(Color.IndianRed, view.vTimeView.Rows(1).Cells(1).Style.BackColor)
                ' The grid is scrolled so its last row is showing.
                Assert.Equal(view.vTimeView.RowCount - 1, view.vTimeView.FirstDisplayedScrollingRowIndex)

                form.BtnTimeView.PerformClick()
                Assert.False(view.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub AnnuityPresentValueRowsRunDownToZero()
        Run(Sub()
                Dim form As FrmCalc = Calc("100", "5", "1", "3")
                form.btnSavings.PerformClick()
                form.rbPresentValue.Checked = True
                form.btnEnd.PerformClick()
                ' For end payments the balance runs down each period: 272.32 × 1.05 − 100 =
                ' 185.94, then 185.94 × 1.05 − 100 = 95.24, then 95.24 × 1.05 − 100 = 0.
                Assert.Equal({0D, 100D, 272.32D, 185.94D, 95.24D, 0D}, OpenTimeView(form))
            End Sub)
    End Sub

    <Theory>
    <InlineData("btnBeginning", 331.01)>
    <InlineData("btnEnd", 315.25)>
    Public Sub AnnuityFutureValueRowsEndAtTheAnswer(ByVal payment As String, ByVal answer As Decimal)
        Run(Sub()
                Dim form As FrmCalc = Calc("100", "5", "1", "3")
                form.btnSavings.PerformClick()
                CType(form.Controls.Find(payment, True).Single(), RadioButton).PerformClick()
                Dim totals As Decimal() = OpenTimeView(form)
                Assert.Equal(Money(answer), form.txtAnswer.Text)
                Assert.Equal(answer, totals.Last())
            End Sub)
    End Sub

    <Fact>
    Public Sub AnnuityFractionalPeriodHasOneRow()
        Run(Sub()
                Dim form As FrmCalc = Calc("100", "5", "1", "2.5")
                form.btnSavings.PerformClick()
                Dim totals As Decimal() = OpenTimeView(form)
                ' The red row, the row of the inputs, periods 1 and 2, then the row for 2.5.
                Assert.Equal(5, totals.Length)
                Assert.Equal(form.txtAnswer.Text, Money(totals.Last()))
            End Sub)
    End Sub

    <Fact>
    Public Sub SimpleInterestRowsRunToTheLastPeriod()
        Run(Sub()
                Dim form As FrmCalc = Calc("1000", "6", "1", "3")
                form.BtnCompounding.PerformClick()
                ' After the red row and the input row, simple interest adds 60, which is 6% of
                ' 1000, each period.
                Assert.Equal({0D, 1000D, 1060D, 1120D, 1180D}, OpenTimeView(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub ClickingTheTimeViewClearsItsTable()
        Run(Sub()
                OpenTimeView(Calc("1000", "6", "12", "2"))
                ' OnClick is protected, so reflection raises the view's Click event without a
                ' mouse.
                Dim onClick As Reflection.MethodInfo = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                onClick.Invoke(MyProject.Forms.frmTimeView, {EventArgs.Empty})
                Assert.Empty(Totals())
            End Sub)
    End Sub

    <Fact>
    Public Sub RowsAreLoadedAgainInALaterRun()
        Dim saved As Decimal() = Nothing
        ' The database file survives between the two runs, because the constructor deletes it only
        ' once per test.
        Run(Sub() saved = OpenTimeView(Calc("1000", "6", "12", "2")))
        ' Each Run starts new default forms, so the earlier rows must come back from the file.
        ' Take compares only those rows, since the new run's own rows follow them.
        Run(Sub() Assert.Equal(saved, OpenTimeView(Calc()).Take(saved.Length)))
    End Sub

    <Fact>
    Public Sub RowsStayInMemoryWhenTheDatabaseCannotBeOpened()
        ' A directory at the database path makes opening fail, so only the in-memory rows remain.
        Directory.CreateDirectory(Database)
        Try
            Run(Sub()
                    Dim totals As Decimal() = OpenTimeView(Calc("1000", "6", "12", "2"))
                    Assert.Equal("Saving Connection Failed. Everything still works but the data will not last longer than this session.", Messages.First())
                    Assert.Equal(1127.16D, totals.Last())
                End Sub)
        Finally
            ' Removing the directory frees the path for later tests' File.Delete and their
            ' database.
            Directory.Delete(Database)
        End Try
    End Sub
End Class
