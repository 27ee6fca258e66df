' The screen's jobs, each run through uiMstERekanan as the example host joins it.
Public Class ScreenTests

    ''' <summary>
    ''' Builds a new array on every call, with the seven point combos in a fixed order; ChoosePoints
    ''' relies on this order, and the first test checks all seven share the items 0 to 5.
    ''' </summary>
    Private Shared Function Combos(ByVal s As Screen) As ComboBox()
        Return {s.Ui.obj_Rekananevaluation_qualitysystem, s.Ui.obj_Rekananevaluation_companyhistory, s.Ui.obj_Rekananevaluation_pricequality, s.Ui.obj_Rekananevaluation_pricenegotiation, s.Ui.obj_Rekananevaluation_timeline, s.Ui.obj_Rekananevaluation_sizecompany, s.Ui.obj_Rekananevaluation_technicalability}
    End Function

    Private Shared Sub ChoosePoints(ByVal s As Screen, ByVal ParamArray points() As Integer)
        ' Points map to the combos by position, so fewer than seven leaves the rest unchanged and
        ' more than seven throws IndexOutOfRangeException on the eighth.
        For i As Integer = 0 To points.Length - 1
            Combos(s)(i).SelectedIndex = points(i)
            ' Setting SelectedIndex in code does not raise DropDownClosed, so the protected
            ' OnDropDownClosed is called through reflection; whatever the screen hangs on that
            ' event then runs as it would after a user's pick.
            GetType(ComboBox).GetMethod("OnDropDownClosed", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Combos(s)(i), {EventArgs.Empty})
        Next
    End Sub

    ' Moves the focus from control to control, as clicks do, so that each one left validates.
    Private Shared Sub Visit(ByVal ParamArray controls() As Control)
        For Each control As Control In controls
            control.Focus()
            ' DoEvents pumps the queued focus messages, so each control's Leave and Validating
            ' handlers run before focus moves on to the next one.
            Application.DoEvents()
        Next
    End Sub

    <Fact>
    Public Sub Opens_on_the_list_with_toolbar_paging_bar_and_point_combos()
        Using s As New Screen
            ' Tab 0 is the list; the later tests expect tab 1 to be the opened evaluation.
            Assert.Equal(0, s.Ui.ftabMain.SelectedIndex)
            Assert.True(s.Ui.bnList.Visible)
            Assert.Equal("1", s.Ui.bnpage.Text)
            Assert.Equal(15, s.Ui.DgvMstRekananevaluation.Columns.Count)
            Assert.True(s.Ui.tbtnLoad.Enabled)
            Assert.False(s.Ui.tbtnSave.Enabled)
            For Each combo As ComboBox In Combos(s)
                ' GetItemText compares the shown text, not the item objects, so this holds
                ' whatever type the items are.
                Assert.Equal({"0", "1", "2", "3", "4", "5"}, combo.Items.Cast(Of Object)().Select(Function(item) combo.GetItemText(item)).ToArray())
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Chosen_points_show_their_average_and_verdict()
        Using s As New Screen
            s.Load()
            s.Open(0)
            ' The seven points chosen and EV0001's quality concern, 3, are the eight parts of the average: 38 / 8.
            ChoosePoints(s, 5, 5, 5, 5, 5, 5, 5)
            ' The rating appears with a comma decimal separator, so the expected strings depend on
            ' the formatting culture the screen uses.
            Assert.Equal("4,75", s.Ui.obj_Rekananevaluation_rating.Text)
            Assert.Equal("Very Good", s.Ui.lblValue.Text)
            ' 4+3+4+3+2+3+4 = 23, plus the quality concern 3 gives 26, and 26 / 8 = 3.25, which
            ' falls in the "Average" verdict.
            ChoosePoints(s, 4, 3, 4, 3, 2, 3, 4)
            Assert.Equal("3,25", s.Ui.obj_Rekananevaluation_rating.Text)
            Assert.Equal("Average", s.Ui.lblValue.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Query_shows_and_hides_the_search_panel()
        Using s As New Screen
            ' One click shows the panel and checks the button; a second click hides it again.
            s.Ui.tbtnQuery.PerformClick()
            Assert.True(s.Ui.PnlDfSearch.Visible)
            Assert.Equal(CheckState.Checked, s.Ui.tbtnQuery.CheckState)
            s.Ui.tbtnQuery.PerformClick()
            Assert.False(s.Ui.PnlDfSearch.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Load_shows_a_page_of_the_size_in_Rows_and_the_page_count()
        Using s As New Screen
            ' With a page size of 2 and three stored evaluations, the first page holds two rows
            ' and the count is 2, since three rows need two pages.
            s.Load("2")
            Assert.Equal({"EV0001", "EV0002"}, s.ListIds())
            Assert.Equal("2", s.Ui.bntotalPages.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Paging_bar_reloads_the_list_with_the_page_moved_to()
        Using s As New Screen
            s.Load("2")
            ' Each paging button reloads the list, so the ids reflect the page moved to: page 2
            ' holds only EV0003.
            s.Ui.bnMoveNextItem.PerformClick()
            Assert.Equal({"EV0003"}, s.ListIds())
            s.Ui.bnMovePreviousItem.PerformClick()
            Assert.Equal({"EV0001", "EV0002"}, s.ListIds())
            s.Ui.bnMoveLastItem.PerformClick()
            Assert.Equal("2", s.Ui.bnpage.Text)
            Assert.Equal({"EV0003"}, s.ListIds())
            s.Ui.bnMoveFirstItem.PerformClick()
            Assert.Equal({"EV0001", "EV0002"}, s.ListIds())
        End Using
    End Sub

    <Fact>
    Public Sub New_opens_a_blank_evaluation_with_its_defaults_whatever_was_listed()
        Using s As New Screen
            ' From the list, New first opens the listed EV0001, then clears it for the new one.
            s.Load()
            ' No message is expected, so opening a fresh blank record over the listed one must not
            ' ask to save.
            s.Ui.tbtnNew.PerformClick()
            Assert.Empty(s.Messages)
            Assert.Equal(1, s.Ui.ftabMain.SelectedIndex)
            Assert.Equal("", s.Ui.obj_Rekananevaluation_id.Text)
            Assert.Equal("", s.Ui.obj_Rekananevaluation_reviewby.Text)
            ' Only the date part is compared, because the picker's Value also carries the time of
            ' day.
            Assert.Equal(Today, s.Ui.obj_Rekananevaluation_reviewdate.Value.Date)
            Assert.All(Combos(s), Sub(combo) Assert.Equal("0", combo.Text))
            Assert.Equal("0", s.Ui.obj_Rekananevaluation_rating.Text)
            Assert.True(s.Ui.tbtnSave.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Rekanan_look_up_searches_and_fills_the_chosen_rekanan()
        Dim rows As Integer
        Using s As New Screen
            s.Ui.tbtnNew.PerformClick()
            ' The dialog callback must be set before the button click that shows the form; the
            ' test drives the search inside it and captures the row count before OK closes it.
            s.Dialog = Sub(form)
                           Dim dlg As dlgPage = CType(form, dlgPage)
                           dlg.txtSearch.Text = "andalan"
                           dlg.btnSearch.PerformClick()
                           ' Only one rekanan matches "andalan", so the grid holds a single row
                           ' for OK to pick.
                           rows = dlg.dgvList.Rows.Count
                           dlg.btnOK.PerformClick()
                       End Sub
            s.Ui.btn_Rekanan_id.PerformClick()
            Assert.Equal(1, rows)
            Assert.Equal("RK003", s.Ui.obj_Rekanan_id.Text)
            Assert.Equal("PT Andalan Logistik", s.Ui.obj_Rekanan_name.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Save_stores_a_new_evaluation_made_after_an_open_one_and_shows_its_id_and_creator()
        Using s As New Screen
            s.Load()
            s.Open(1)
            s.Ui.tbtnNew.PerformClick()
            s.Ui.obj_Rekananevaluation_reviewby.Text = "ceo"
            ' The id is typed rather than looked up; the name asserted after saving shows the save
            ' fills it in from the id.
            s.Ui.obj_Rekanan_id.Text = "RK002"
            s.Ui.obj_Rekananevaluation_descr.Text = "First order"
            s.Ui.tbtnSave.PerformClick()
            ' After the three seeded evaluations, the new one gets the next id, EV0004, and the
            ' current user "tester" as creator.
            Assert.Equal("EV0004", s.Ui.obj_Rekananevaluation_id.Text)
            Assert.Equal("tester", s.Ui.obj_Rekananevaluation_createby.Text)
            Assert.Equal("CV Mitra Teknik", s.Ui.obj_Rekanan_name.Text)
            Dim row As DataRow = s.Stored().Select("rekananevaluation_id = 'EV0004'").Single()
            Assert.Equal("ceo", row("rekananevaluation_reviewby"))
            Assert.Equal("First order", row("rekananevaluation_descr"))
            Assert.All(Combos(s), Sub(combo) Assert.Equal("0", combo.Text))
            ' The stored point columns, including two that have no combo here, and the rating are
            ' all "0" for an evaluation whose combos were never changed.
            Assert.All({"qualitysystem", "companyhistory", "pricequality", "pricenegotiation", "technicalability", "capability", "technicalassistance", "rating"}, Sub(point) Assert.Equal("0", row("rekananevaluation_" & point)))
            ' Shown as saved, to the second of its create date: nothing left to save.
            s.Ui.tbtnSave.PerformClick()
            ' The first save reports "Data Saved"; the immediate second save finds nothing
            ' changed.
            Assert.Equal({"Data Saved", "All changes has been saved"}, s.Messages.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub Save_updates_a_changed_evaluation_and_says_when_nothing_changed()
        Using s As New Screen
            s.Load()
            s.Open(1)
            s.Ui.obj_Rekananevaluation_descr.Text = "Deliveries on time"
            s.Ui.tbtnSave.PerformClick()
            Assert.Equal("Deliveries on time", s.Stored().Select("rekananevaluation_id = 'EV0002'").Single()("rekananevaluation_descr"))
            ' Focus passes through the fields without changing them; the second save must still
            ' find nothing to save, so validation alone must not mark the record as changed.
            Visit(s.Ui.obj_Rekananevaluation_reviewby, s.Ui.obj_Rekananevaluation_descr, s.Ui.obj_Rekananevaluation_reviewdate, s.Ui.obj_Rekananevaluation_timeline, s.Ui.obj_Rekananevaluation_rating, s.Ui.obj_Rekanan_id)
            s.Ui.tbtnSave.PerformClick()
            Assert.Equal("All changes has been saved", s.Messages.Last())
        End Using
    End Sub

    <Fact>
    Public Sub Double_clicking_a_row_opens_that_evaluation()
        Using s As New Screen
            s.Load()
            ' CurrentCell is set first so that row 1, EV0002, is the grid's current row; the
            ' protected OnCellDoubleClick is then invoked through reflection, as a real double
            ' click would raise it.
            s.Ui.DgvMstRekananevaluation.CurrentCell = s.Ui.DgvMstRekananevaluation.Item(1, 1)
            GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(s.Ui.DgvMstRekananevaluation, {New DataGridViewCellEventArgs(1, 1)})
            Assert.Equal(1, s.Ui.ftabMain.SelectedIndex)
            Assert.Equal("EV0002", s.Ui.obj_Rekananevaluation_id.Text)
            Assert.Equal("CV Mitra Teknik", s.Ui.obj_Rekanan_name.Text)
            Assert.Equal("2", s.Ui.obj_Rekananevaluation_qualitysystem.Text)
            Assert.Equal("1", s.Ui.obj_Rekananevaluation_timeline.Text)
            ' 1.75 is 14 / 8, and a rating that low is shown as "Poor".
            Assert.Equal("1,75", s.Ui.obj_Rekananevaluation_rating.Text)
            Assert.Equal("Poor", s.Ui.lblValue.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Toolbar_moves_open_the_record_moved_to()
        Using s As New Screen
            s.Load()
            s.Open(0)
            ' Visiting the fields before moving checks that the toolbar moves raise no save
            ' prompt, as the empty Messages at the end confirms.
            Visit(s.Ui.obj_Rekananevaluation_reviewby, s.Ui.obj_Rekananevaluation_descr, s.Ui.obj_Rekananevaluation_reviewdate, s.Ui.obj_Rekananevaluation_qualitysystem, s.Ui.obj_Rekanan_id)
            s.Ui.tbtnNext.PerformClick()
            Assert.Equal("EV0002", s.Ui.obj_Rekananevaluation_id.Text)
            s.Ui.tbtnLast.PerformClick()
            Assert.Equal("EV0003", s.Ui.obj_Rekananevaluation_id.Text)
            s.Ui.tbtnPrev.PerformClick()
            Assert.Equal("EV0002", s.Ui.obj_Rekananevaluation_id.Text)
            s.Ui.tbtnFirst.PerformClick()
            Assert.Equal("EV0001", s.Ui.obj_Rekananevaluation_id.Text)
            Assert.Empty(s.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Delete_after_yes_removes_the_evaluation_and_opens_its_neighbour()
        Using s As New Screen
            s.Load()
            s.Open(1)
            ' Answers are queued before the action that asks; "Yes" confirms the delete.
            s.Answers.Enqueue("Yes")
            s.Ui.tbtnDel.PerformClick()
            Assert.Equal({"EV0001", "EV0003"}, s.ListIds())
            Assert.Empty(s.Stored().Select("rekananevaluation_id = 'EV0002'"))
            ' After EV0002 is deleted, the record shown is the one that followed it, EV0003.
            Assert.Equal("EV0003", s.Ui.obj_Rekananevaluation_id.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Unsaved_changes_ask_before_leaving_cancel_stays_no_drops_yes_saves()
        Using s As New Screen
            s.Ui.tbtnNew.PerformClick()
            s.Ui.obj_Rekananevaluation_descr.Text = "Dropped"
            ' "Cancel" keeps the changed record open on tab 1; "No" drops the change and lets the
            ' tab switch go through.
            s.Answers.Enqueue("Cancel")
            s.Ui.ftabMain.SelectedIndex = 0
            Assert.Equal("Data has been changed. " & vbCrLf & "Save data changes ?", s.Messages.Last())
            Assert.Equal(1, s.Ui.ftabMain.SelectedIndex)
            s.Answers.Enqueue("No")
            s.Ui.ftabMain.SelectedIndex = 0
            Assert.Equal(0, s.Ui.ftabMain.SelectedIndex)
            s.Ui.tbtnNew.PerformClick()
            s.Ui.obj_Rekananevaluation_descr.Text = "Kept"
            ' "Yes" saves "Kept" as EV0004 before New clears the form.
            s.Answers.Enqueue("Yes")
            s.Ui.tbtnNew.PerformClick()
            Assert.Equal("", s.Ui.obj_Rekananevaluation_descr.Text)
            Assert.Equal({"Kept"}, s.Stored().Select("rekananevaluation_id = 'EV0004'").Select(Function(r) CStr(r("rekananevaluation_descr"))).ToArray())
            ' Four rows remain: the three seeded ones plus "Kept"; "Dropped" was never stored.
            Assert.Equal(4, s.Stored().Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Rows_that_are_not_a_whole_number_show_the_message_and_the_list_still_loads()
        Using s As New Screen
            s.Load("abc")
            ' A page size that is not a whole number gives exactly one message, and the list still
            ' loads with all three evaluations.
            Assert.StartsWith("Batasan hanya bisa diisi bilangan bulat", s.Messages.Single())
            Assert.Equal({"EV0001", "EV0002", "EV0003"}, s.ListIds())
        End Using
    End Sub

    <Fact>
    Public Sub Refresh_reloads_the_current_page()
        Using s As New Screen
            s.Load()
            ' EV0002 is deleted straight through the dataset, not through the screen, so only the
            ' refresh can bring the list up to date.
            s.Ui.wsDataset.uiMstERekanan_DeleteRow("EV0002", "other")
            s.Ui.bnRefresh.PerformClick()
            Assert.Equal({"EV0001", "EV0003"}, s.ListIds())
        End Using
    End Sub

    <Fact>
    Public Sub Print_previews_the_open_evaluation()
        Dim doc As Drawing.Printing.PrintDocument = Nothing
        Using s As New Screen
            s.Load()
            s.Open(1)
            s.Dialog = Sub(form)
                           ' Closing the preview inside the callback lets the Print click return,
                           ' with the document kept for the checks below.
                           doc = CType(form, PrintPreviewDialog).Document
                           form.Close()
                       End Sub
            s.Ui.tbtnPrint.PerformClick()
            Assert.Equal("Evaluation Rekanan EV0002", doc.DocumentName)
            ' The page as the preview draws it (no printer here to preview on).
            Dim page As New Drawing.Bitmap(850, 1100)
            ' A new Bitmap starts with every pixel at ARGB 0, so any other value means something
            ' was drawn.
            Dim blank As Integer = Drawing.Color.FromArgb(0).ToArgb()
            ' The bounds are in hundredths of an inch: an 8.5 by 11 inch page with one-inch
            ' margins, drawn onto the bitmap through a Graphics object.
            GetType(Drawing.Printing.PrintDocument).GetMethod("OnPrintPage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(doc, {New Drawing.Printing.PrintPageEventArgs(Drawing.Graphics.FromImage(page), New Drawing.Rectangle(100, 100, 650, 900), New Drawing.Rectangle(0, 0, 850, 1100), Nothing)})
            ' Pixels are sampled along row 105, x from 100 to 499, just inside the top margin; at
            ' least one must have been drawn on.
            Assert.Contains(Enumerable.Range(100, 400).Select(Function(x) page.GetPixel(x, 105).ToArgb()), Function(argb) argb <> blank)
        End Using
    End Sub

End Class
