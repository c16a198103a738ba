Imports CarTracker
Imports CarTracker.CarTrackerDataSetTableAdapters

''' <summary>
''' CarTracker's Main form and table adapters against the SQL Server stand-in. The schema script
''' seeds listing 1 (Silver Toyota Sedan, 2006) and listing 2 (Red Ford Coupe, 2005); tests that
''' change data work on listings of their own.
''' </summary>
Public Class CarTrackerTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for every test, so each test gets a fresh Main, which Dispose
    ''' releases.
    ''' </summary>
    Private ReadOnly _form As New Main

    Public Sub New()
        StandIns.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _form.Dispose()
    End Sub

    Private Function ShowMain() As Main
        ' The tests read the filled tables and bound controls right after this call, so the form's
        ' data must be loaded by the time Show returns.
        _form.Show()
        Return _form
    End Function

    Private Shared Function Listings(ByVal table As CarTrackerDataSet.ListingDataTable) As List(Of CarTrackerDataSet.ListingRow)
        ' The Cast gives typed rows, and ToList takes a snapshot, so later fills of the same table
        ' do not change the returned list.
        Return table.Rows.Cast(Of CarTrackerDataSet.ListingRow)().ToList()
    End Function

    Private Shared Function InsertListing(ByVal notes As String) As CarTrackerDataSet.ListingRow
        Dim adapter As New ListingTableAdapter
        ' Insert returns the number of rows written, so 1 means the row went in; the IDs of 3 are
        ' what the filter tests rely on matching "blue", "wagon" and "VOLKS", and "Dark",
        ' "Station" and "wagen".
        Assert.Equal(1, adapter.Insert(3, 3, 3, New Date(2008, 3, 4, 10, 30, 15), "2001", 4999.95D, 4, 115, "http://localhost/" & notes, 22, 30, notes))
        ' Single throws unless exactly one stored listing has this note, so each caller passes its
        ' own text.
        Return Listings(adapter.GetData()).Single(Function(r) Not r.IsNotesNull AndAlso r.Notes = notes)
    End Function

    Private Shared Function MoveTo(ByVal form As Main, ByVal listingID As Integer) As DataRowView
        Dim rows As List(Of DataRowView) = form.ListingBindingSource.List.Cast(Of DataRowView)().ToList()
        ' Position follows the order of the binding source's list, not ListingID, so the index of
        ' the listing is looked up first.
        form.ListingBindingSource.Position = rows.FindIndex(Function(r) CInt(r("ListingID")) = listingID)
        Return CType(form.ListingBindingSource.Current, DataRowView)
    End Function

    ''' <summary>Adds a listing through the navigator and gives it colour, make, car type and the other values that must not be empty.</summary>
    Private Shared Function AddListing(ByVal form As Main, ByVal ParamArray values() As Object) As DataRowView
        ' The add button appends a new row to the binding source and makes it current, which is
        ' why Current is the added row.
        form.BindingNavigatorAddNewItem.PerformClick()
        Dim added As DataRowView = CType(form.ListingBindingSource.Current, DataRowView)
        ' Values are matched to these columns by index, so callers pass at least nine values in
        ' this order; fewer throw IndexOutOfRangeException and any extra are ignored.
        Dim fields() As String = {"ColorID", "MakeID", "CarTypeID", "DateSeen", "Year", "Price", "Cylinder", "HP", "URL"}
        For i As Integer = 0 To fields.Length - 1
            added(fields(i)) = values(i)
        Next
        Return added
    End Function

    <Fact>
    Public Sub StartLoadsTheTablesAndTheComboBoxesShowNames()
        Dim form As Main = ShowMain()
        Assert.Equal(4, form.CarTrackerDataSet.Color.Count)
        Assert.Equal(3, form.CarTrackerDataSet.Make.Count)
        Assert.Equal(3, form.CarTrackerDataSet.CarType.Count)
        ' At least two rather than exactly two, since other tests add listings that stay in the
        ' database.
        Assert.True(form.CarTrackerDataSet.Listing.Count >= 2)
        Assert.Equal("Silver", form.ColorIDComboBox.Text)
        Assert.Equal("Toyota", form.MakeIDComboBox.Text)
        Assert.Equal("Sedan", form.CarTypeIDComboBox.Text)
        Assert.Equal("2006", form.YearTextBox.Text)
    End Sub

    <Fact>
    Public Sub NavigatorMovesThroughListingsAndTheFieldsFollow()
        Dim form As Main = ShowMain()
        form.BindingNavigatorMoveNextItem.PerformClick()
        ' The navigator shows a 1-based position, while ListingBindingSource.Position is 0-based,
        ' as the MoveLast check compares with Count - 1.
        Assert.Equal("2", form.BindingNavigatorPositionItem.Text)
        Assert.Equal("2005", form.YearTextBox.Text)
        Assert.Equal("Red", form.ColorIDComboBox.Text)
        Assert.Equal("Coupe", form.CarTypeIDComboBox.Text)
        form.BindingNavigatorMoveLastItem.PerformClick()
        Assert.Equal(form.ListingBindingSource.Count - 1, form.ListingBindingSource.Position)
        ' First, next and then previous must land back on the first listing, position 1.
        form.BindingNavigatorMoveFirstItem.PerformClick()
        form.BindingNavigatorMoveNextItem.PerformClick()
        form.BindingNavigatorMovePreviousItem.PerformClick()
        Assert.Equal("1", form.BindingNavigatorPositionItem.Text)
        Assert.Equal("Toyota", form.MakeIDComboBox.Text)
    End Sub

    <Fact>
    Public Sub AddAndSaveInsertsTheListingAndGivesItsID()
        Dim form As Main = ShowMain()
        ' Per the field order in AddListing: colour 4, make 3, car type 3, then date seen, year,
        ' price, cylinders, horsepower and URL; Notes is never set.
        Dim added As DataRowView = AddListing(form, 4, 3, 3, New Date(2009, 7, 1), "2008", 12345.67D, 4S, 170S, "http://localhost/added")
        ' Saving leaves the row Unchanged only if the update succeeded and its changes were
        ' accepted.
        form.ListingBindingNavigatorSaveItem.PerformClick()
        Dim saved As CarTrackerDataSet.ListingRow = CType(added.Row, CarTrackerDataSet.ListingRow)
        Assert.Equal(DataRowState.Unchanged, saved.RowState)
        ' The stored row is found by the ListingID the saved row now holds, so the insert must
        ' have given the row the database's key rather than the one the data table assigned when
        ' the row was added.
        Dim stored As CarTrackerDataSet.ListingRow = Listings(New ListingTableAdapter().GetData()).Single(Function(r) r.ListingID = saved.ListingID)
        Assert.Equal("http://localhost/added", stored.URL)
        Assert.Equal(12345.67D, stored.Price)
        ' Notes was never set by AddListing, so it must reach the database as NULL.
        Assert.True(stored.IsNotesNull)
    End Sub

    <Fact>
    Public Sub TwoListingsAddedTogetherSaveAfterTheNewestListingWasDeleted()
        ' Inserting and then deleting the newest listing leaves a gap, since identity values are
        ' not reused, so the next keys no longer follow the largest ListingID the form loads.
        Dim newest As Integer = InsertListing("newest, deleted").ListingID
        Dim adapter As New ListingTableAdapter
        Dim table As CarTrackerDataSet.ListingDataTable = adapter.GetData()
        table.FindByListingID(newest).Delete()
        adapter.Update(table)
        Dim form As Main = ShowMain()
        Dim added As New List(Of DataRowView)
        For Each url As String In {"http://localhost/first", "http://localhost/second"}
            added.Add(AddListing(form, 2, 2, 2, New Date(2011, 5, 6), "2010", 7000D, 4S, 120S, url))
        Next
        ' Both new rows are saved in one click, so each must come back with its own key.
        form.ListingBindingNavigatorSaveItem.PerformClick()
        Dim stored As List(Of CarTrackerDataSet.ListingRow) = Listings(adapter.GetData())
        For Each view As DataRowView In added
            Dim saved As CarTrackerDataSet.ListingRow = CType(view.Row, CarTrackerDataSet.ListingRow)
            Assert.Equal(DataRowState.Unchanged, saved.RowState)
            ' Each saved row is looked up by its own key and must find its own URL, so two rows
            ' given the same or swapped keys fail here.
            Assert.Equal(saved.URL, stored.Single(Function(r) r.ListingID = saved.ListingID).URL)
        Next
    End Sub

    <Fact>
    Public Sub SavingAListingWithoutAColourShowsTheErrorAndKeepsTheListing()
        Dim form As Main = ShowMain()
        ' Only URL is set, so ColorID stays empty and the save must fail.
        form.BindingNavigatorAddNewItem.PerformClick()
        Dim added As DataRowView = CType(form.ListingBindingSource.Current, DataRowView)
        added("URL") = "http://localhost/no-colour"
        Dim shown As Integer = 0
        ' A WinForms timer ticks on the UI thread, so it also runs while a modal window's message
        ' loop holds PerformClick; it counts every open form other than Main as one shown error
        ' and closes it.
        Dim closer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each box As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form)().Where(Function(f) f IsNot form).ToList()
                                        shown += 1
                                        box.Close()
                                    Next
                                End Sub
        closer.Start()
        Try
            form.ListingBindingNavigatorSaveItem.PerformClick()
        Finally
            ' Disposing stops the timer even when the click throws, so no closer keeps running
            ' into later tests.
            closer.Dispose()
        End Try
        ' Exactly one error window must have appeared.
        Assert.Equal(1, shown)
        ' The failed save must keep the added row and its value in the form.
        Assert.Equal("http://localhost/no-colour", added("URL"))
        Assert.DoesNotContain(Listings(New ListingTableAdapter().GetData()), Function(r) r.URL = "http://localhost/no-colour")
    End Sub

    <Fact>
    Public Sub EditAndSaveUpdatesTheListing()
        Dim listing As CarTrackerDataSet.ListingRow = InsertListing("to edit")
        Dim form As Main = ShowMain()
        Dim current As DataRowView = MoveTo(form, listing.ListingID)
        current("Notes") = "edited"
        current("Price") = 4500D
        form.ListingBindingNavigatorSaveItem.PerformClick()
        Dim stored As CarTrackerDataSet.ListingRow = Listings(New ListingTableAdapter().GetData()).Single(Function(r) r.ListingID = listing.ListingID)
        Assert.Equal("edited", stored.Notes)
        Assert.Equal(4500D, stored.Price)
        ' DateSeen was never edited, so the date and its seconds must survive the update
        ' unchanged.
        Assert.Equal(New Date(2008, 3, 4, 10, 30, 15), stored.DateSeen)
    End Sub

    <Fact>
    Public Sub DeleteAndSaveDeletesTheListing()
        Dim listing As CarTrackerDataSet.ListingRow = InsertListing("to delete")
        Dim form As Main = ShowMain()
        ' Moving to the inserted listing makes it current, so the delete button removes it and not
        ' a seeded listing.
        MoveTo(form, listing.ListingID)
        form.BindingNavigatorDeleteItem.PerformClick()
        form.ListingBindingNavigatorSaveItem.PerformClick()
        Assert.DoesNotContain(Listings(New ListingTableAdapter().GetData()), Function(r) r.ListingID = listing.ListingID)
    End Sub

    <Theory>
    <InlineData("Color", "blue", 3)>
    <InlineData("CarType", "wagon", 3)>
    <InlineData("Make", "VOLKS", 3)>
    Public Sub FilterButtonsKeepTheListingsWhoseNameContainsTheText(ByVal by As String, ByVal text As String, ByVal parentID As Integer)
        ' The inserted listing has ID 3 in all three parent tables, so every filter has at least
        ' one match.
        InsertListing("filtered by " & by)
        Dim form As Main = ShowMain()
        Select Case by
            Case "Color"
                form.ColornameToolStripTextBox.Text = text
                form.FillByColorNameToolStripButton.PerformClick()
            Case "CarType"
                form.CartypenameToolStripTextBox.Text = text
                form.FillByCarTypeNameToolStripButton.PerformClick()
            Case Else
                form.MakenameToolStripTextBox.Text = text
                form.FillByMakeNameToolStripButton.PerformClick()
        End Select
        ' The expected count comes from a full reload, by the column named after the filter
        ' (ColorID, CarTypeID or MakeID).
        Dim expected As Integer = Listings(New ListingTableAdapter().GetData()).Where(Function(r) CInt(r(by & "ID")) = parentID).Count()
        Assert.NotEqual(0, expected)
        ' Equal counts need the filter to replace the rows loaded at start rather than add to
        ' them; AFilterThatMatchesNothingLeavesTheTableEmpty checks the same for an empty result.
        Assert.Equal(expected, form.CarTrackerDataSet.Listing.Count)
        Assert.All(Listings(form.CarTrackerDataSet.Listing), Sub(r) Assert.Equal(parentID, CInt(r(by & "ID"))))
    End Sub

    <Fact>
    Public Sub AdapterDirectCallsInsertFindUpdateAndDeleteByValues()
        Dim adapter As New ListingTableAdapter
        Dim listing As CarTrackerDataSet.ListingRow = InsertListing("direct")
        ' These texts are other parts of the same ID-3 names the filter theory matches, so
        ' filtering matches part of a name.
        Assert.Contains(Listings(adapter.GetDataByColorName("Dark")), Function(r) r.ListingID = listing.ListingID)
        Assert.Contains(Listings(adapter.GetDataByCartypeName("Station")), Function(r) r.ListingID = listing.ListingID)
        Assert.Contains(Listings(adapter.GetDataByMakeName("wagen")), Function(r) r.ListingID = listing.ListingID)
        ' Twelve new values come first, then the thirteen original values including the key, then
        ' the key once more; the result is the number of rows changed, so 1 means every original
        ' value matched the stored row.
        Assert.Equal(1, adapter.Update(1, 1, 1, listing.DateSeen, "2002", 5100D, 6, 200, listing.URL, 18, 25, "direct, updated",
                                       listing.ListingID, listing.ColorID, listing.MakeID, listing.CarTypeID, listing.DateSeen, listing.Year, listing.Price, listing.Cylinder, listing.HP, listing.URL, listing.EPGCity, listing.EPGHighway, listing.Notes, listing.ListingID))
        Dim updated As CarTrackerDataSet.ListingRow = Listings(adapter.GetData()).Single(Function(r) r.ListingID = listing.ListingID)
        Assert.Equal("direct, updated", updated.Notes)
        Assert.Equal(1, updated.ColorID)
        ' Delete takes the key and every original value, so these must equal the updated row
        ' exactly or no row is removed.
        Assert.Equal(1, adapter.Delete(updated.ListingID, 1, 1, 1, updated.DateSeen, "2002", 5100D, 6, 200, updated.URL, 18, 25, "direct, updated"))
        Assert.DoesNotContain(Listings(adapter.GetData()), Function(r) r.ListingID = listing.ListingID)
    End Sub

    <Fact>
    Public Sub SavingARowThatChangedSinceItWasReadIsAConcurrencyError()
        Dim listing As CarTrackerDataSet.ListingRow = InsertListing("concurrent")
        Dim first As New ListingTableAdapter
        Dim second As New ListingTableAdapter
        ' Both adapters read before either writes, so the second table still holds the old Notes
        ' as its original value.
        Dim firstTable As CarTrackerDataSet.ListingDataTable = first.GetData()
        Dim secondTable As CarTrackerDataSet.ListingDataTable = second.GetData()
        firstTable.FindByListingID(listing.ListingID).Notes = "first"
        Assert.Equal(1, first.Update(firstTable))
        secondTable.FindByListingID(listing.ListingID).Notes = "second"
        ' The second update's original Notes no longer match the stored row, so no row changes,
        ' and the adapter reports that as DBConcurrencyException.
        Assert.Throws(Of DBConcurrencyException)(Function() second.Update(secondTable))
    End Sub

    <Fact>
    Public Sub AFilterThatMatchesNothingLeavesTheTableEmpty()
        Dim adapter As New ListingTableAdapter
        Dim table As CarTrackerDataSet.ListingDataTable = adapter.GetData()
        Assert.NotEqual(0, table.Count)
        ' The fill returns the number of rows it loaded, and the table must end up empty, not keep
        ' the rows GetData loaded.
        Assert.Equal(0, adapter.FillByMakeName(table, "no such make"))
        Assert.Equal(0, table.Count)
    End Sub

    <Fact>
    Public Sub ListingsWithoutMileageOrNotesSaveUpdateAndDelete()
        Dim adapter As New ListingTableAdapter
        Dim url As String = "http://localhost/no-mileage"
        ' Nothing for mileage and notes must be stored as NULL.
        Assert.Equal(1, adapter.Insert(2, 2, 2, New Date(2010, 1, 2), "1999", 900D, 4, 90, url, Nothing, Nothing, Nothing))
        Dim row As CarTrackerDataSet.ListingRow = Listings(adapter.GetData()).Single(Function(r) r.URL = url)
        Assert.True(row.IsEPGCityNull AndAlso row.IsEPGHighwayNull AndAlso row.IsNotesNull)
        row.Price = 850D
        ' This returns 1 only if the concurrency check treats the NULL originals as matching,
        ' since a plain equality with NULL never holds in SQL.
        Assert.Equal(1, adapter.Update(row))
        ' The delete by values must likewise match NULL originals, passed here as Nothing.
        Assert.Equal(1, adapter.Delete(row.ListingID, 2, 2, 2, row.DateSeen, "1999", 850D, 4, 90, url, Nothing, Nothing, Nothing))
        Assert.DoesNotContain(Listings(adapter.GetData()), Function(r) r.URL = url)
    End Sub

    <Fact>
    Public Sub ADatabaseErrorReachesTheCallerAsSqlException()
        ' No colour has ID 999, so the insert breaks the foreign key, and the error must reach the
        ' caller as SqlException.
        Dim problem = Assert.Throws(Of SqlClient.SqlException)(
            Function() New ListingTableAdapter().Insert(999, 1, 1, Date.Today, "2000", 1D, 4, 100, "http://localhost/bad", Nothing, Nothing, Nothing))
        ' Both SQLite's and SQL Server's messages for this conflict contain "FOREIGN KEY".
        Assert.Contains("FOREIGN KEY", problem.Message)
    End Sub
End Class
