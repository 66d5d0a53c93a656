''' <summary>
''' Runs test code on one thread with a WinForms message loop, as the program runs, and answers
''' the modal message boxes and dialogs that the code under test opens, so that no test waits for
''' a click.
''' </summary>
Public Module Ui
    Private oInvoker As Control

    ''' <summary>
    ''' A form that opened while a test ran: its type, caption and text, as it was shown.
    ''' </summary>
    Public Class ShownForm
        Public TypeName As String
        Public Caption As String
        Public Text As String
    End Class

    ''' <summary>
    ''' Runs oAction on the UI thread, then closes every form it left open.
    ''' </summary>
    Public Sub Run(ByVal oAction As Action)
        If oInvoker Is Nothing Then
            Dim oReady As New ManualResetEvent(False)
            Dim oThread As New Thread(Sub()
                                          oInvoker = New Control()
                                          oInvoker.CreateControl()
                                          oReady.Set()
                                          Application.Run()
                                      End Sub)
            oThread.IsBackground = True
            oThread.SetApartmentState(ApartmentState.STA)
            oThread.Start()
            oReady.WaitOne()
        End If
        Dim exFailure As Exception = Nothing
        oInvoker.Invoke(Sub()
                            Try
                                oAction()
                            Catch ex As Exception
                                exFailure = ex
                            Finally
                                CloseForms()
                            End Try
                        End Sub)
        If exFailure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(exFailure).Throw()
    End Sub

    ''' <summary>
    ''' Runs oAction; each message box or dialog that opens meanwhile is recorded, handed to
    ''' oAnswer (when given) while it is shown, and then closed.
    ''' </summary>
    Public Function Answering(ByVal oAction As Action, Optional ByVal oAnswer As Action(Of Form) = Nothing) As List(Of ShownForm)
        Dim lstShown As New List(Of ShownForm)
        Dim lstBefore As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList()
        Dim oTimer As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler oTimer.Tick, Sub()
                                    For Each oForm As Form In Application.OpenForms.Cast(Of Form).ToList()
                                        If lstBefore.Contains(oForm) OrElse Not oForm.Modal Then Continue For
                                        lstBefore.Add(oForm)
                                        lstShown.Add(New ShownForm With {.TypeName = oForm.GetType().Name, .Caption = oForm.Text, .Text = FormText(oForm)})
                                        If oAnswer Is Nothing Then
                                            oForm.Close()
                                        Else
                                            ' Answered after this tick, so that the timer goes on
                                            ' to answer what the answer opens in turn.
                                            oForm.BeginInvoke(Sub()
                                                                  oAnswer(oForm)
                                                                  oForm.Close()
                                                              End Sub)
                                        End If
                                    Next
                                End Sub
        oTimer.Start()
        Try
            oAction()
        Finally
            oTimer.Stop()
            oTimer.Dispose()
        End Try
        Return lstShown
    End Function

    ''' <summary>
    ''' The message of a message box, or the text of every control of a dialog.
    ''' </summary>
    Private Function FormText(ByVal oForm As Form) As String
        Dim oField As FieldInfo = oForm.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        If oField IsNot Nothing Then Return CStr(oField.GetValue(oForm))
        Dim sbText As New Text.StringBuilder
        Dim oAdd As Action(Of Control) = Nothing
        oAdd = Sub(c)
                   sbText.AppendLine(c.Text)
                   For Each oChild As Control In c.Controls
                       oAdd(oChild)
                   Next
               End Sub
        oAdd(oForm)
        Return sbText.ToString()
    End Function

    ''' <summary>
    ''' Calls a private or protected member: a control's OnKeyDown or OnClick, as a key press or a
    ''' click would, or a piece of the program that no control reaches.
    ''' </summary>
    Public Function CallPrivate(ByVal oTarget As Object, ByVal szMethod As String, ByVal ParamArray aoArgs() As Object) As Object
        Return oTarget.GetType().GetMethod(szMethod, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(oTarget, aoArgs)
    End Function
End Module
