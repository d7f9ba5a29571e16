''' <summary>
''' Records and the report layout.
''' </summary>
Public Class RecordTests

    <Fact>
    Public Sub BuildingHoldsFloorsAndRoomsInLiveListsAndOneRowEdit()
        Dim category As New ArrayList From {"A"}
        Dim building As New xmlMember("1", "addr", "0", "35.6", "139.7")
        building.floors.Add(New xmlFloor("1F"))
        building.floors(0).rooms.Add(New xmlRoom("user", "101", "2027", category))
        ' "B" is added after the room is built, so a count of 2 shows the room holds the caller's
        ' list itself, not a snapshot of it.
        category.Add("B")

        Dim room As xmlRoom = building.floors(0).rooms(0)
        Assert.Equal("1F", building.floors(0).floor)
        Assert.Equal("101", room.roomNumber)
        Assert.Equal(2, room.category.Count)

        Dim data As New modelRow
        ' The arguments map to row, data and isNew in that order, and Same checks that the row
        ' data is kept by reference.
        Dim edit As New clsOperation(3, data, True)
        Assert.Equal(3, edit.row)
        Assert.Same(data, edit.data)
        Assert.True(edit.isNew)
    End Sub

    <Fact>
    Public Sub ReportGivesTheSectionsOfItsLayoutByPosition()
        Dim layout As New report()
        For Each name As String In New String() {"Section1", "Section2", "GroupHeaderSection1", "GroupHeaderSection2", _
            "GroupHeaderSection3", "GroupHeaderSection4", "Section3", "GroupFooterSection4", "GroupFooterSection3", _
            "GroupFooterSection2", "GroupFooterSection1", "Section4", "Section5"}
            ' CallByName reads each section property by its name at run time; each one must return
            ' a Section with that same name, so the lines of the embedded layout must match these
            ' names.
            Assert.Equal(name, CType(CallByName(layout, name, CallType.Get), CrystalDecisions.CrystalReports.Engine.Section).Name)
        Next
    End Sub
End Class
