Imports ST2008_1

<Serializable>
Public Class FileTests
    <Fact>
    Public Sub File_New_makes_an_encrypted_data_file_with_the_sample_portfolio_and_opens_it()
        If Elsewhere(AddressOf File_New_makes_an_encrypted_data_file_with_the_sample_portfolio_and_opens_it) Then Return
        Dim file As String = NewDataFile()
        Assert.Equal(file, stcommonf.dbFile)
        Assert.True(sqliteDAL.is_st_file(file))
        Assert.Contains("Successfully Created", Messages(0))
        Assert.Equal("Sample Portfolio", Run(Function() MainForm().PortCombo.Text))
        Assert.DoesNotContain("SQLite format", IO.File.ReadAllText(file))
    End Sub
End Class
