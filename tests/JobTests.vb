''' <summary>Jobs 2 to 9: filters, search, Advanced, picking a food, serving size and units.</summary>
Public Class JobTests

    ''' <summary>
    ''' Choosing a type filters the list to that type's foods and enables both sub-type boxes,
    ''' filled from those foods alone. Fruits gives numbers 64 to 80.
    ''' </summary>
    <Fact>
    Sub Type_filter_lists_its_foods_and_fills_the_sub_type_boxes()
        Using f As New Form1()
            f.Show()

            f.ComboBox1.SelectedItem = "Fruits"

            Assert.Equal(Range(64, 80), Numbers(f))
            Assert.True(f.ComboBox2.Enabled)
            Assert.True(f.ComboBox3.Enabled)
            ' Sorted orders the items before comparing, so these checks hold whatever order the
            ' form adds them in.
            Assert.Equal(New String() {"Canned", "Dried", "Fresh"}, Sorted(f.ComboBox2))
            Assert.Equal(New String() {"Dried", "Raw", "Sweetened", "Unsweetened"}, Sorted(f.ComboBox3))
        End Using
    End Sub

    <Fact>
    Sub Sub_type_filter_lists_the_foods_of_type_and_sub_type()
        Using f As New Form1()
            f.Show()
            f.ComboBox1.SelectedItem = "Fruits"

            ' The sub-type narrows the list within the chosen type: Dried fruits are 67 to 71.
            f.ComboBox2.SelectedItem = "Dried"

            Assert.Equal(Range(67, 71), Numbers(f))
        End Using
    End Sub

    <Fact>
    Sub Sub_sub_type_filter_lists_the_foods_of_type_and_sub_sub_type()
        Using f As New Form1()
            f.Show()
            f.ComboBox1.SelectedItem = "Fruits"
            f.ComboBox2.SelectedItem = "Canned"

            ' The sub-sub-type is matched together with the type. The Canned sub-type chosen just
            ' before does not narrow the list further: 69 is among the Dried foods of the previous
            ' test.
            f.ComboBox3.SelectedItem = "Sweetened"

            Assert.Equal(New String() {"64", "65", "69"}, Numbers(f))
        End Using
    End Sub

    <Fact>
    Sub Search_finds_the_text_in_name_or_types_by_button_and_by_Enter()
        Using f As New Form1()
            f.Show()
            f.ComboBox1.SelectedItem = "Fruits"
            ' Advanced is turned off for this search. The GI comparison test uses the same button
            ' with Advanced left as the form starts.
            f.CheckBox1.Checked = False

            f.txtSearch.Text = "chocolate"
            f.btnSearch.PerformClick()

            ' 12 and 27 lie outside Fruits, so the search ignores the type filter set above. It
            ' also clears the type selection and disables the sub-type box.
            Assert.Equal(New String() {"12", "27", "95", "96"}, Numbers(f))
            Assert.Equal(-1, f.ComboBox1.SelectedIndex)
            Assert.False(f.ComboBox2.Enabled)

            f.txtSearch.Text = "devil's"
            ' Char 13 is Enter. Raising KeyPress directly runs the same search as the button, here
            ' narrowing the list to a single food.
            Raise(f.txtSearch, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))

            Assert.Equal(New String() {"12"}, Numbers(f))

            f.txtSearch.Text = "sweets"
            ' A word from a type name also matches: sweets lists 92 to 104.
            f.btnSearch.PerformClick()

            Assert.Equal(Range(92, 104), Numbers(f))
        End Using
    End Sub

    <Fact>
    Sub Advanced_hides_and_shows_the_GI_search()
        Using f As New Form1()
            f.Show()
            Dim Controls As Control() = {f.lblGISearch, f.rdoLess, f.rdoEqual, f.rdoGreat, f.updGI}

            ' Each of the five GI search controls follows CheckBox1 both ways, so the test turns
            ' it off and then on again.
            f.CheckBox1.Checked = False
            Assert.All(Controls, Sub(c) Assert.False(c.Visible))

            f.CheckBox1.Checked = True
            Assert.All(Controls, Sub(c) Assert.True(c.Visible))
        End Using
    End Sub

    <Fact>
    Sub Picking_a_food_shows_its_results_and_bars()
        Using f As New Form1()
            f.Show()

            ' Dates, dried: GL per gram 0.3 and a 60 g serving give a load of 18. Per ounce, 0.3 ×
            ' 28.35 = 8.505. 60 g is 2.1 oz, shown as 2 on the ounce slider.
            Pick(f, "Dates, dried")

            Assert.Equal("Fruits", f.txtType.Text)
            Assert.Equal("Dried", f.txtSubType.Text)
            Assert.Equal("Dried", f.txtSubSubType.Text)
            Assert.Equal("42", f.txtGI.Text)
            Assert.Equal("18", f.txtGL.Text)
            Assert.Equal("8.505", f.txtGLoz.Text)
            Assert.Equal("0.3", f.txtGLgr.Text)
            Assert.Equal(60D, f.updServing.Value)
            Assert.Equal(2, f.tbarOz.Value)
            ' Widths follow the figures. GI 42 × 2.4 = 100.8 gives 101 px. Loads take 9 px per
            ' unit, so 30 per 100 g is 270 px and 18 is 162 px, all wide enough for the figure to
            ' sit inside.
            AssertBar(f.pnlIndex, Color.Green, 101, f.lblGI, f.lblGI2, "42", True)
            AssertBar(f.pnlLoad100, Color.Red, 270, f.lblGL100, f.lblGL1002, "30.00", True)
            AssertBar(f.pnlLoad, Color.Yellow, 162, f.lblGL, f.lblGL2, "18.00", True)
        End Using
    End Sub

    <Fact>
    Sub Serving_size_moves_the_other_controls_and_redraws_the_serving_bar()
        Using f As New Form1()
            f.Show()
            Pick(f, "Dates, dried")

            ' 100 g sets the gram slider to 100 and the ounce slider to 4 (3.53 rounded). The
            ' serving load becomes 0.3 × 100 = 30, red at 270 px.
            f.updServing.Value = 100
            Assert.Equal(100, f.tbargm.Value)
            Assert.Equal(4, f.tbarOz.Value)
            AssertBar(f.pnlLoad, Color.Red, 270, f.lblGL, f.lblGL2, "30.00", True)

            f.tbargm.Value = 20
            ' Setting Value raises no Scroll, so the handler is invoked as a drag would. 20 g is
            ' 0.71 oz, shown as 1, and the load is 6.00, green at 54 px.
            Raise(f.tbargm, "OnScroll", EventArgs.Empty)
            Assert.Equal(1, f.tbarOz.Value)
            Assert.Equal(20D, f.updServing.Value)
            AssertBar(f.pnlLoad, Color.Green, 54, f.lblGL, f.lblGL2, "6.00", True)

            f.tbarOz.Value = 2
            ' 2 oz becomes 57 g (2 × 28.35 = 56.7). The load 0.3 × 57 = 17.1 gives 153.9 px, drawn
            ' as 154 and yellow.
            Raise(f.tbarOz, "OnScroll", EventArgs.Empty)
            Assert.Equal(57, f.tbargm.Value)
            Assert.Equal(Color.Yellow, f.pnlLoad.BackColor)
            Assert.Equal(154, f.pnlLoad.Width)
        End Using
    End Sub

    <Fact>
    Sub Units_switch_the_serving_box_between_ounces_and_grams()
        Using f As New Form1()
            f.Show()
            Pick(f, "Dates, dried")

            ' Switching to ounces converts the 60 g serving to 2 oz and caps the box at 32. Only
            ' the ounce slider stays enabled, and the gram slider is recomputed from the rounded 2
            ' oz as 57.
            f.rdoOunces.Checked = True

            Assert.Equal("Ounces", f.txtUnits.Text)
            Assert.Equal(32D, f.updServing.Maximum)
            Assert.Equal(2D, f.updServing.Value)
            Assert.True(f.tbarOz.Enabled)
            Assert.False(f.tbargm.Enabled)
            Assert.Equal(57, f.tbargm.Value)

            ' Back in grams, the box shows 57 rather than the first 60, because the value passed
            ' through the rounded ounce figure.
            f.rdoGrams.Checked = True

            Assert.Equal("grams/mL", f.txtUnits.Text)
            Assert.Equal(908D, f.updServing.Maximum)
            Assert.Equal(57D, f.updServing.Value)
            Assert.True(f.tbargm.Enabled)
            Assert.False(f.tbarOz.Enabled)
        End Using
    End Sub

End Class
