''' <summary>
''' The parts the forms rest on: the dashboard tile, the connection-string decryption and the combo
''' item.
''' </summary>
Public Class PartsTests

    <Fact>
    Public Sub TileShowsItsBlock()
        Ui.Run(Sub()
                   Dim uctTile As New uctInfoBlock()
                   ' A new tile shows empty labels until BlockData is set.
                   Assert.Equal("", uctTile.lblHeader.Text)
                   Assert.Equal("", uctTile.lblHours.Text)

                   uctTile.BlockData = New clsBlock With {.Header = "Body", .Hours = 1234.6D, .Units = -5, .TPUT = 15400D, .WDO = 3, .HoursColor = Color.Red, .UnitsColor = Color.Chartreuse}
                   ' Hours 1234.6 is rounded to a whole "1235", and negative units are shown in
                   ' parentheses, so -5 appears as "(5)".
                   Assert.Equal({"Body", "1235", "(5)", "15400", "3"}, {uctTile.lblHeader.Text, uctTile.lblHours.Text, uctTile.lblUnits.Text, uctTile.lblTPUT.Text, uctTile.lblWDO.Text})
                   Assert.Equal(Color.Red, uctTile.lblHours.ForeColor)
                   Assert.Equal(Color.Chartreuse, uctTile.lblUnits.ForeColor)
                   uctTile.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub DecryptStringRecoversTextEncryptedWithTheKey()
        Dim szConnection As String = "Data Source=db.example,1433;Database=Ops;User ID=dash;Password=p@ss;"
        ' Encrypt in Fixture builds the same form the program decrypts: Base64 of the IV followed
        ' by the cipher text. A round trip with EncryptionString must give back the text.
        Dim szEncrypted As String = Encrypt(szConnection, EncryptionString)
        Assert.Equal(szConnection, DecryptString(szEncrypted, EncryptionString))
    End Sub

    <Fact>
    Public Sub ComboItemShowsDescriptionCodeOrItsDisplayString()
        Dim oItem As New clsCombo("A1", "Widget", "x", Nothing, Nothing)
        ' ToString shows the description and falls back to the code when the description is empty.
        Assert.Equal("Widget", oItem.ToString())
        oItem.Description = ""
        Assert.Equal("A1", oItem.ToString())
        oItem.Description = "Widget"
        ' SetDisplayString replaces the %CODE%, %DESCRIPTION% and %OTHER% tokens with the item's
        ' three values.
        oItem.SetDisplayString("%CODE% - %DESCRIPTION% (%OTHER%)")
        Assert.Equal("A1 - Widget (x)", oItem.ToString())
    End Sub

End Class
