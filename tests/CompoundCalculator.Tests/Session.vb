Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports CompoundCalculator.My

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on a thread of its own, so that it gets new default forms, as a new start of the
''' program does. A timer answers what opens modally: the licence dialog as a user accepts it, and
''' each message box, whose text it keeps in Messages.
''' </summary>
Friend Module Session
    Public ReadOnly Messages As New List(Of String)
    Public AnswerLicense As Action(Of LicenseDialog)
    Public Const CalcRegKey As String = "Software\CompoundCalculator"

    Sub New()
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString()))
    End Sub

    Public Sub Run(ByVal test As Action)
        Dim failure As Exception = Nothing
        Messages.Clear()
        Dim thread As New Thread(
            Sub()
                Using timer As New Windows.Forms.Timer With {.Interval = 50}
                    AddHandler timer.Tick, AddressOf Answer
                    timer.Start()
                    Try
                        test()
                    Catch ex As Exception
                        failure = ex
                    End Try
                    For Each form As Form In Application.OpenForms.Cast(Of Form).ToArray()
                        form.Hide()
                    Next
                End Using
            End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        thread.Join()
        AnswerLicense = Nothing
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If TypeOf form Is LicenseDialog Then
                Dim dialog As LicenseDialog = form
                If AnswerLicense IsNot Nothing Then
                    AnswerLicense(dialog)
                Else
                    dialog.read.PerformClick()
                    dialog.OK_Button.PerformClick()
                End If
            ElseIf form.GetType().Name = "MessageBoxForm" Then
                Messages.Add(form.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form))
                form.Close()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows the calculator as the program starts it and fills its boxes.
    ''' </summary>
    Public Function Calc(Optional ByVal amount As String = "", Optional ByVal interest As String = "", Optional ByVal compounding As String = "1", Optional ByVal period As String = "") As FrmCalc
        Dim form As FrmCalc = MyProject.Forms.FrmCalc
        form.Show()
        Messages.Clear()
        form.txtAmount.Text = amount
        form.txtInterest.Text = interest
        form.txtCompounding.Text = compounding
        form.txtPeriod.Text = period
        Return form
    End Function

    Public Function Money(ByVal value As Decimal) As String
        Return value.ToString("C")
    End Function
End Module
