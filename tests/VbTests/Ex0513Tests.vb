Imports Xunit

Public Class Ex0513Tests

    <Fact>
    Public Sub ListsTheTypedRecords()
        ' Each record takes six answers in field order. Three records are typed, and Form1's Load
        ' asks for all of them.
        Dim output = Ui.DebugOf(Sub() Ui.Answer(Sub() Call New ex0513.Form1().Show(),
            "1", "Zhang", "Prof", "Beijing", "100081", "6275",
            "2", "Li", "Lect", "Shanghai", "200030", "5480",
            "3", "Wang", "Assoc", "Tianjin", "300072", "2740"))
        ' Contains matches each record's line with the program's own spacing between fields.
        Assert.Contains(" 1    Zhang    Prof    Beijing    100081        6275", output)
        Assert.Contains(" 2    Li    Lect    Shanghai    200030        5480", output)
        Assert.Contains(" 3    Wang    Assoc    Tianjin    300072        2740", output)
    End Sub
End Class
