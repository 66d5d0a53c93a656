Option Strict Off
Option Explicit On

Module basError

    ''' <summary>
    ''' Shows a modal dialog and returns only after the user dismisses it. OK and Cancel lead to the
    ''' same outcome, so the caller carries on the same way whichever button is used.
    ''' </summary>
    Public Sub DisplayError(ByVal ConnectionString As String, ByVal ObjectName As String, _
                            ByVal ProcedureName As String, ByVal ErrMessage As String, ByVal AdditionalText As String)


        'DESCRIPTION:
        '------------------------------------------------------------------------------------------
        'Create the Error dialog box and respond to its dismissal as needed.
        'As with an exception, the message is the error description and the additional text (the SQL) is shown below it.

        Dim fError As New dlgShowError(ObjectName, ProcedureName, AdditionalText)
        fError.ErrorDescription = ErrMessage
        Select Case fError.ShowDialog()
            Case Windows.Forms.DialogResult.OK
                'take no action.
            Case Windows.Forms.DialogResult.Cancel
                'take no action.
        End Select
        fError.Dispose()

    End Sub
    Public Sub DisplayError(ByVal ObjectName As String, ByVal ProcedureName As String, ByVal MessageText As String)


        '2014-02-10
        'Duplicate of DisplayError(ConnectionString, ObjectName, ProcedureName, ErrMessage, AdditionalText)
        'in order to display errors in the case where the database connection is not yet opened.


        Dim fError As New dlgShowError(ObjectName, ProcedureName, MessageText)
        Select Case fError.ShowDialog()
            Case Windows.Forms.DialogResult.OK
                'take no action.
            Case Windows.Forms.DialogResult.Cancel
                'take no action.
        End Select
        fError.Dispose()

    End Sub
    ''' <summary>
    ''' Hands the whole exception to the dialog. TryBlockTag names where the failure was caught; the
    ''' SQL helpers pass "SQLExecute" or "Loc1" here, with the SQL text as AdditionalText.
    ''' </summary>
    Public Sub DisplayError(ByVal ex As Exception, ByVal TryBlockTag As String, ByVal AdditionalText As String)


        'DESCRIPTION:
        '------------------------------------------------------------------------------------------
        'Create the Error dialog box and respond to its dismissal as needed.

        Dim fError As New dlgShowError(ex, TryBlockTag, AdditionalText)
        Select Case fError.ShowDialog()
            Case Windows.Forms.DialogResult.OK
                'take no action.
            Case Windows.Forms.DialogResult.Cancel
                'take no action.
        End Select
        fError.Dispose()

    End Sub

End Module
