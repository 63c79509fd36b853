Imports Microsoft.Practices.EnterpriseLibrary.Data.Sql
Imports Xunit

Public Class RegistrationTests
    <Fact>
    Public Sub MobileGivesBackEveryFieldAsSet()
        ' Each of the sixteen members gets a different string, so a property that reads or writes
        ' the wrong backing value produces a visible mismatch.
        Dim m As New Mobile With {.socName = "Acme", .status = "A", .mdv_ID = "17", .sys_Dep = "D2",
            .us_Code = "U9", .mdv_Enable = "1", .mdv_Validated = "0", .mdv_Init = "Y",
            .mdv_UUID = "0f3c", .mdv_Name = "Phone", .mdv_Platform = "Android", .mdvUrl = "http://localhost/m",
            .mdvType = "T", .lg = "el", .colName = "Col", .reg_Client = "C1"}
        ' The array comparison is positional, so the expected list must keep the same member order
        ' as the array read back below.
        Assert.Equal({"Acme", "A", "17", "D2", "U9", "1", "0", "Y", "0f3c", "Phone", "Android", "http://localhost/m", "T", "el", "Col", "C1"},
                     {m.socName, m.status, m.mdv_ID, m.sys_Dep, m.us_Code, m.mdv_Enable, m.mdv_Validated, m.mdv_Init,
                      m.mdv_UUID, m.mdv_Name, m.mdv_Platform, m.mdvUrl, m.mdvType, m.lg, m.colName, m.reg_Client})
    End Sub

    <Fact>
    Public Sub DbIsOneSqlDatabaseOnTheConfiguredConnectionString()
        Dim db = Common.Db
        Assert.IsType(Of SqlDatabase)(db)
        ' Database.ConnectionString returns the string handed to SqlDatabase's constructor, so
        ' this checks which connection string Db was built from.
        Assert.Equal("Data Source=localhost;Initial Catalog=Miridor;Integrated Security=True", db.ConnectionString)
        ' Assert.Same compares references, so a second read of Db must return the same instance
        ' rather than a new SqlDatabase.
        Assert.Same(db, Common.Db)
    End Sub
End Class
