' Shows an error report in a dialog and lets the operator print a picture of it or e-mail it as
' HTML to tech support. Callers supply the details through a constructor or the write-only
' properties, which only store values in private fields. Nothing appears until the Load event runs
' DisplayError, so every property must be set before the form is shown. Printing copies the form's
' screen pixels into a bitmap with GDI BitBlt, then draws that bitmap from the PrintPage handler.
' E-mail reads the tech support address, the mail server and the operator's own address from the
' database before sending.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports System.Text
Imports ZENVODORLibrary
Imports System.Drawing.Printing

Public Class dlgShowError
    Dim szUserID As String
    Dim szObjectName As String
    Dim szProcedureName As String
    Dim szTryBlockTag As String
    Dim nErrorNumber As Integer
    Dim szAdditionalText As String
    Dim szErrorDescription As String
    Dim szExceptionText As String
    Dim img As Bitmap
    Dim WithEvents pd As PrintDocument

    Public WriteOnly Property ObjectName() As String
        Set(ByVal Value As String)
            szObjectName = Value
        End Set
    End Property

    Public WriteOnly Property UserID() As String
        Set(ByVal Value As String)
            szUserID = Value
        End Set
    End Property

    Public WriteOnly Property ProcedureName() As String
        Set(ByVal Value As String)
            szProcedureName = Value
        End Set
    End Property

    Public WriteOnly Property TryBlockTag() As String
        Set(ByVal Value As String)
            szTryBlockTag = Value
        End Set
    End Property

    Public WriteOnly Property AdditionalText() As String
        Set(ByVal Value As String)
            szAdditionalText = Value
        End Set
    End Property

    Public WriteOnly Property ErrorNumber() As Integer
        Set(ByVal Value As Integer)
            nErrorNumber = Value
        End Set
    End Property

    Public WriteOnly Property ErrorDescription() As String
        Set(ByVal Value As String)
            szErrorDescription = Value
        End Set
    End Property

    Public WriteOnly Property ExceptionText() As String
        Set(ByVal Value As String)
            szExceptionText = Value
        End Set
    End Property

    Public WriteOnly Property ConnectString() As String
        Set(ByVal Value As String)
            LogError(Value)
        End Set
    End Property


#Region "OK and Cancel Button Click Event Handlers"
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' The bitmap must exist before Print is called, because the PrintPage handler reads it
        ' while printing.
        GetFormImage()
        ' Assigning to the WithEvents field is what attaches m_PrintDocument_PrintPage through its
        ' Handles clause; a PrintDocument held in a plain local would raise PrintPage with no
        ' handler.
        m_PrintDocument = New PrintDocument
        m_PrintDocument.Print()
    End Sub

    Private Sub btnEMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEMail.Click
        Dim aryMail(1) As String
        Dim aryTechEMail(2) As String
        Dim sbget As StringBuilder
        Dim rdr As SqlDataReader
        Dim sbBody As StringBuilder
        Dim szEmail As String = ""
        Dim szEmailFrom As String = ""

        Using cnn As New SqlConnection(gszConnectionstring)
            cnn.Open()

            sbget = New StringBuilder
            With sbget
                .Append("SELECT TechSupportEMailAddress, MailServer, ")
                ' The operator's address comes from a scalar subquery, so it is NULL when no
                ' Operator row has that ID, and DBNull.ToString then yields an empty string.
                .Append("(SELECT EMailAddress FROM Operator WHERE ID = @UserID) AS EMailAddress")
                .Append(" FROM Preferences")
            End With

            Try
                Dim cmd As New System.Data.SqlClient.SqlCommand(sbget.ToString, cnn)
                ' The If substitutes an empty string when the global user ID is Nothing, so the
                ' parameter always carries a value.
                cmd.Parameters.AddWithValue("@UserID", If(gszUserID, ""))
                rdr = cmd.ExecuteReader()
                ' Only the first Preferences row is read; with no rows all three strings stay
                ' empty and the check below stops the send.
                If rdr.HasRows Then
                    rdr.Read()
                    aryTechEMail(0) = rdr("TechSupportEmailAddress").ToString
                    szEmail = rdr("MailServer").ToString
                    szEmailFrom = rdr("EMailAddress").ToString
                End If

                rdr.Close()
                cmd.Dispose()
            Catch ex As Exception
                MsgBox("Error sending EMail:  " & ex.ToString)
                ' Exit Sub still runs the Finally block, so the connection is closed before
                ' returning.
                Exit Sub
            Finally
                cnn.Close()
                cnn.Dispose()
            End Try
        End Using

        ' Any one of the three values being empty blocks the send, since the message needs a
        ' sender, a recipient and an SMTP host.
        If szEmail = "" Or aryTechEMail(0) = "" Or szEmailFrom = "" Then
            MsgBox("E-Mail must be configured." & _
                        "  Enter the Tech Support EMail Address and your Mail Server name in Preferences." & _
                        "  Also enter your E-Mail Address on the My Settings screen!")
            Exit Sub
        End If

        sbBody = New StringBuilder
        With sbBody
            .AppendFormat("<p><B>Module:</B>  {0} </p>", szObjectName)
            .AppendFormat("<p><B>Procedure:  {0} </B></p>", szProcedureName)
            ' Visual Basic treats Nothing as equal to an empty string here, so fields never
            ' assigned are skipped like empty ones; the error number is always written, as 0 when
            ' never set.
            If szTryBlockTag <> "" Then .AppendFormat("<p><B>Tag:  {0} </B></p>", szTryBlockTag)
            .AppendFormat("<p><B>Error No:  {0} </B></p>", nErrorNumber)
            If szAdditionalText <> "" Then
                .Append("<p><B>Error Text:</B></p>")
                .AppendFormat("<p>{0}</p>", szAdditionalText)
            End If
            If szErrorDescription <> "" Then
                .Append("<p><B>Error Description: </B></p>")
                .AppendFormat("<p>{0}</p>", szErrorDescription)
            End If
            If szExceptionText <> "" Then .AppendFormat("<p><B>Exception Text:  {0} </B></p>", szExceptionText)
        End With

        ' Sent from the operator's address to tech support through the mail server in Preferences.
        Try
            ' With ObjectName "frmOrders" and ProcedureName "Save" the subject becomes "Error
            ' Report: frmOrders Save".
            Using oMessage As New System.Net.Mail.MailMessage(szEmailFrom, aryTechEMail(0), "Error Report: " & szObjectName & " " & szProcedureName, sbBody.ToString)
                oMessage.IsBodyHtml = True
                ' The mail server name from Preferences is used as the SMTP host on the client's
                ' default port.
                Using oSmtp As New System.Net.Mail.SmtpClient(szEmail)
                    oSmtp.Send(oMessage)
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Error sending EMail:  " & ex.ToString)
        End Try
    End Sub
#End Region

    Public Sub LogError(ByVal ConnectString As String)

    End Sub

    ''' <summary>
    ''' For callers that fill in the details through the properties after construction.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.StartPosition = FormStartPosition.CenterScreen

    End Sub

    Public Sub New(ByVal Object_Name As String, _
                            ByVal Procedure_Name As String, _
                            ByVal MessageText As String)
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.ObjectName = Object_Name
        Me.ProcedureName = Procedure_Name
        Me.AdditionalText = MessageText
        Me.StartPosition = FormStartPosition.CenterScreen

    End Sub

    ''' <summary>
    ''' Details come from the method that threw: TargetSite gives its declaring type and name, and
    ''' ex.ToString, with its stack trace, becomes the description; ExceptionText and ErrorNumber
    ''' stay unset, so the number shows as 0.
    ''' </summary>
    Public Sub New(ByVal ex As System.Exception, _
                           ByVal Try_Block_Tag As String, _
                           ByVal Additional_Text As String)
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Setting ConnectString passes the global connection string straight to LogError; the
        ' value is not stored.
        ConnectString = gszConnectionstring
        Me.ObjectName = ex.TargetSite.DeclaringType.Name
        Me.UserID = gszUserID
        Me.ProcedureName = ex.TargetSite.Name
        Me.TryBlockTag = Try_Block_Tag
        Me.AdditionalText = Additional_Text
        Me.ErrorDescription = ex.ToString

        Me.StartPosition = FormStartPosition.CenterScreen

    End Sub
    ''' <summary>
    ''' Copies the stored fields into the controls; called from Load, so later property changes are
    ''' not shown.
    ''' </summary>
    Private Sub DisplayError()
        lObjectName.Text = szObjectName
        lProcedureName.Text = szProcedureName
        lTryBlockTag.Text = szTryBlockTag
        ' Option Strict Off lets the Integer convert to text implicitly.
        lErrorNumber.Text = nErrorNumber
        lErrorDescription.Text = szErrorDescription
        ' Additional text and exception text share the box, separated by one blank line; either
        ' may be empty.
        rtbErrorText.Text = szAdditionalText & vbNewLine & vbNewLine & szExceptionText
    End Sub

    Private Sub dlgShowError_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        DisplayError()
    End Sub

    Private Sub m_PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles m_PrintDocument.PrintPage
        Dim x As Integer
        Dim y As Integer

        Try
            'Center the bitmap(form image) on the page.
            x = e.MarginBounds.X + ((e.MarginBounds.Width - m_PrintBitmap.Width) \ 2)
            y = e.MarginBounds.Y + ((e.MarginBounds.Height - m_PrintBitmap.Height) \ 2)

            e.Graphics.DrawImage(Me.m_PrintBitmap, x, 50) ' need to allow for a fixed margin from the top

            ' The capture always fits on a single page.
            e.HasMorePages = False

        Catch ex As Exception
            ' Failures such as a missing bitmap after an unsuccessful capture are shown here
            ' instead of escaping from Print.
            MsgBox("Print Failed -->" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Holds the most recent capture; each print replaces it.
    ''' </summary>
    Private m_PrintBitmap As Bitmap

    Private Declare Function BitBlt Lib "gdi32.dll" ( _
    ByVal hdcDest As IntPtr, _
    ByVal nXDest As Integer, _
    ByVal nYDest As Integer, _
    ByVal nWidth As Integer, _
    ByVal nHeight As Integer, _
    ByVal hdcSrc As IntPtr, _
    ByVal nXSrc As Integer, _
    ByVal nYSrc As Integer, _
    ByVal dwRop As Integer) As Long

    Const SRCCOPY As Integer = 13369376 'copy source to dest.
    Private WithEvents m_PrintDocument As PrintDocument

    ''' <summary>
    ''' Fills m_PrintBitmap with the form's current screen image, title bar and borders included; on
    ''' failure it shows a message, and cmdPrint_Click still goes on to print.
    ''' </summary>
    Private Sub GetFormImage()
        Dim g As Graphics

        Try
            g = Me.CreateGraphics 'get the graphics we can use to create the bitmap...

            'Create the bitmap to the size of this form
            'using the Graphics and Size pf this form.

            m_PrintBitmap = New Bitmap(Me.Size.Width, Me.Size.Height, g)


            'Now get a Graphics to the bitmap to use as a Graphics to the bitmap.
            'We can then use the Form's Graphics Object and the bitmap's
            'Graphics Object to do a bit blt (bit block transfer) to
            'copy the image from the screen into the bitmap.
            Dim BitmapGraphics As Graphics = Drawing.Graphics.FromImage(m_PrintBitmap)
            ' While an HDC is held neither Graphics can be drawn on, so both are released below
            ' before being disposed.
            Dim FormGraphics As IntPtr = g.GetHdc()
            Dim BitmapGraphicsHDC As IntPtr = BitmapGraphics.GetHdc

            'Because this is a Form with a border and a title bar, we get their
            'size by subtracting the ClientRectangle.Width or Height from the
            'Width or Height of the way the Form is drawn.
            Dim borderWidth As Integer = Me.Width - Me.ClientRectangle.Width
            ' This is the title bar plus the top and bottom borders.
            Dim taskbarHeight As Integer = Me.Height - Me.ClientRectangle.Height
            'The source starts left of and above the client area by the
            'side border and by the title bar.
            Dim side As Integer = borderWidth \ 2
            ' Example: Width 416 with client width 400 gives borderWidth 16 and side 8; Height 439
            ' with client height 400 gives 39 and up 31, so copying starts at (-8, -31) from the
            ' client origin.
            Dim up As Integer = taskbarHeight - side

            ' The copied width and height work out to Me.Width and Me.Height, matching the
            ' bitmap's size.
            BitBlt(BitmapGraphicsHDC, 0, 0, _
                   Me.ClientRectangle.Width + borderWidth, _
                   Me.ClientRectangle.Height + taskbarHeight, _
                   FormGraphics, -side, -up, SRCCOPY)

            'Now release the Graphics and their HDC readapting to other API's.
            g.ReleaseHdc(FormGraphics)
            ' ReleaseHdc must come before Dispose, or the Graphics is still locked to the device
            ' context.
            BitmapGraphics.ReleaseHdc(BitmapGraphicsHDC)
            BitmapGraphics.Dispose()
            g.Dispose()


        Catch ex As Exception
            MsgBox("Print Failed -->" + ex.Message)

        End Try

    End Sub
End Class
