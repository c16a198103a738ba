Public Class Main

    Private Sub ListingBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListingBindingNavigatorSaveItem.Click
        ' Validate commits the value still in the focused control; without it, the last edit can
        ' miss the save.
        Me.Validate()
        Try
            ' An error, such as a listing without a colour, is shown and the unsaved listings stay.
            Me.ListingBindingSource.EndEdit()
            Me.ListingTableAdapter.Update(Me.CarTrackerDataSet.Listing)
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono lays a ToolStripTextBox out with no width and does not move tool strips that no longer
        ' fit their row: give the filter boxes the designer's width and place the strips anew.
        For Each box As System.Windows.Forms.ToolStripTextBox In New System.Windows.Forms.ToolStripTextBox() {Me.ColornameToolStripTextBox, Me.CartypenameToolStripTextBox, Me.MakenameToolStripTextBox}
            box.TextBox.MinimumSize = New System.Drawing.Size(100, 0)
        Next
        Me.FillByColorNameToolStrip.Location = New System.Drawing.Point(3, 50)
        Me.FillByMakeNameToolStrip.Location = New System.Drawing.Point(390, 25)
    End Sub

    Private Sub ListingBindingSource_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles ListingBindingSource.ListChanged
        ' Mono's BindingSource.AddNew leaves the position where it was; show the new row, as .NET does.
        If e.ListChangedType = System.ComponentModel.ListChangedType.ItemAdded Then
            Me.ListingBindingSource.Position = e.NewIndex
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lookup tables load before Listing so the bound combo boxes already hold their items when
        ' listing rows arrive.
        Me.CarTypeTableAdapter.Fill(Me.CarTrackerDataSet.CarType)
        Me.MakeTableAdapter.Fill(Me.CarTrackerDataSet.Make)
        Me.ColorTableAdapter.Fill(Me.CarTrackerDataSet.Color)
        Me.ListingTableAdapter.Fill(Me.CarTrackerDataSet.Listing)


    End Sub

    Private Sub FillByColorNameToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FillByColorNameToolStripButton.Click
        Try
            ' ClearBeforeFill is set, so this replaces the loaded rows and drops unsaved edits;
            ' errors only show a message.
            Me.ListingTableAdapter.FillByColorName(Me.CarTrackerDataSet.Listing, Me.ColornameToolStripTextBox.Text)
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

    End Sub

    
    Private Sub FillByCarTypeNameToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FillByCarTypeNameToolStripButton.Click
        Try
            Me.ListingTableAdapter.FillByCarTypeName(Me.CarTrackerDataSet.Listing, Me.CartypenameToolStripTextBox.Text)
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub FillByMakeNameToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FillByMakeNameToolStripButton.Click
        Try
            Me.ListingTableAdapter.FillByMakeName(Me.CarTrackerDataSet.Listing, Me.MakenameToolStripTextBox.Text)
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

    End Sub
End Class
