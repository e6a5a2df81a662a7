' Tests of QuavoRix's DVR: the local DVR database (DVRService and the DS001DataSet table adapter on
' the SQL CE stand-in, a SQLite file beside the program).
Public Class DVRTests
    Implements IClassFixture(Of WebcastFixture)

    Private ReadOnly _webcast As WebcastFixture

    Public Sub New(ByVal webcast As WebcastFixture)
        _webcast = webcast
    End Sub

    ' Q8: a recording added to the dvr table is found by its id and broadcast time, and is gone once deleted.
    <Fact>
    Public Sub DVRService_AddCheckDelete_OnDatabaseFile()
        Dim dvr As New QuavoRix.DVRService
        Dim aired As Date = #12/15/2026 8:00:00 PM#
        dvr.Add(501, 7, "C:\DVR\1\501.ts", "", "Evening News", 1800, "TV-G", "2026", "", "", "", "", "", True, False, False, False, "", True, "News", aired, "The day's news", "", "4", aired, 1024)

        Assert.True(dvr.CheckForRecording(501, aired))
        Assert.False(dvr.CheckForRecording(501, aired.AddDays(1)))
        dvr.Delete("501", aired)
        Assert.False(dvr.CheckForRecording(501, aired))
    End Sub

    ' Q8: the table adapter fills, inserts, updates and deletes rows of its table in the same database.
    <Fact>
    Public Sub TableAdapter_FillInsertUpdateDelete()
        Dim schema As New QuavoRix.DVRService
        Dim adapter As New QuavoRix.DS001DataSetTableAdapters.bratatia_lansanix_dvrTableAdapter
        Dim data As New QuavoRix.DS001DataSet
        Dim cams As Data.DataTable = data.bratatia_lansanix_dvr
        adapter.Fill(cams)
        Dim before As Integer = cams.Rows.Count

        Dim row As Data.DataRow = cams.NewRow()
        row("Cam_Name") = "Front door"
        row("Cam_view") = True
        cams.Rows.Add(row)
        Assert.Equal(1, adapter.Update(data))
        adapter.Fill(cams)
        Assert.Equal(before + 1, cams.Rows.Count)
        Dim key As Integer = cams.Select("Cam_Name = 'Front door'")(0)("Key_cam")

        Assert.Equal(1, adapter.Update(Nothing, Nothing, Nothing, "Back door", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, key))
        adapter.Fill(cams)
        row = cams.Select("Key_cam = " & key)(0)
        Assert.Equal("Back door", row("Cam_Name"))
        Assert.False(row("Cam_view"))

        row.Delete()
        Assert.Equal(1, adapter.Update(row))
        Assert.Equal(before, adapter.GetData().Rows.Count)
    End Sub

End Class
