''' <summary>
''' Covers the location search and edit forms. The search test narrows the grid to one location by
''' its unique name, widens it with Show All, and opens the edit form for a row or for 0. The edit
''' test creates, renames and deletes a location through the form, checking each step with
''' BizLocation.Search.
''' </summary>
<Collection("Program")>
Public Class LocationTests
    Inherits ProgramTest

    Public Sub New(Program As ProgramFixture)
        MyBase.New(Program)
    End Sub

    <Fact>
    Public Sub SearchByNameShowAllNewAndOpen()
        Dim sName As String = Unique("Hall")
        Dim nLocationId As Long = SaveNew(New BizLocation, "vchLocationName", sName)
        SaveNew(New BizLocation, "vchLocationName", Unique("Barn"))
        Main.mnuLocationSearch.PerformClick()
        Dim frm As frmLocationSearch = OpenForm(Of frmLocationSearch)()

        frm.txtLocationName.Text = sName
        frm.btnSearch.PerformClick()
        Assert.Equal({nLocationId}, KeysOf(frm.gLstLocation, "iLocationId"))
        frm.btnShowAll.PerformClick()
        Assert.True(frm.gLstLocation.Rows.Count >= 2)

        DoubleClickRow(frm.gLstLocation, RowOf(frm.gLstLocation, "iLocationId", nLocationId))
        Dim frmEdit As frmLocationEdit = OpenForm(Of frmLocationEdit)()
        Assert.Equal(nLocationId, CLng(frmEdit.Tag))
        Assert.Equal(sName, frmEdit.txtLocationName.Text)
        frm.btnNew.PerformClick()
        Assert.Equal(0L, CLng(OpenForm(Of frmLocationEdit)().Tag))
    End Sub

    <Fact>
    Public Sub EditCreatesRenamesRefusesABlankNameAndDeletes()
        Dim sName As String = Unique("Garden")
        Main.mnuLocationNew.PerformClick()
        Dim frm As frmLocationEdit = OpenForm(Of frmLocationEdit)()
        frm.txtLocationName.Text = sName
        ClickAfterEdit(frm.btnSave)
        Assert.True(frm.IsDisposed)
        ' Taking the first row as the new location holds only while no other location matches the
        ' unique name.
        Dim nLocationId As Long = CLng(New BizLocation().Search(sName).Rows(0)("iLocationId"))

        Main.ShowLocationEdit(nLocationId)
        frm = OpenForm(Of frmLocationEdit)()
        frm.txtLocationName.Text = sName & "Renamed"
        ClickAfterEdit(frm.btnSave)
        Assert.Equal({nLocationId}, New BizLocation().Search(sName & "Renamed").Rows.Cast(Of DataRow).Select(Function(r) CLng(r("iLocationId"))))

        Main.ShowLocationEdit(nLocationId)
        frm = OpenForm(Of frmLocationEdit)()
        frm.txtLocationName.Text = ""
        Dim oMessage As New MessageCatcher
        ClickAfterEdit(frm.btnSave)
        ' An empty box is refused with the server's null-column message, so blank text reaches the
        ' server as null.
        Assert.Equal("Column 'vchLocationName' cannot be null", oMessage.Text)
        ' The refused save leaves the form open, and that same form is used for the delete.
        Assert.False(frm.IsDisposed)

        frm.btnDelete.PerformClick()
        Assert.True(frm.IsDisposed)
        Assert.Equal(0, New BizLocation().Search(sName).Rows.Count)
    End Sub
End Class
