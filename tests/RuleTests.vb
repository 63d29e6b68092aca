''' <summary>The rules that the jobs rest on: GI and load bands, the 45 px figure rule, the GI search
''' comparisons and the fallbacks for foods without Serve or without GL per gram or mL.</summary>
Public Class RuleTests

    <Fact>
    Sub GI_bands_turn_at_55_and_69_in_the_list_and_the_bar()
        Using f As New Form1()
            f.Show()
            For Each Band In {("11", "Banana cake, made without sugar", Color.Green),
                              ("5", "Bread, pumpernickel", Color.Yellow),
                              ("40", "Special K", Color.Yellow),
                              ("114", "Sweet potato", Color.Red)}
                ' The row index is the number minus one, relying on the list starting in number
                ' order. SubItems(1) is the GI cell, whose colour must match the GI bar once the
                ' food is picked.
                Assert.Equal(Band.Item3, f.ListView1.Items(CInt(Band.Item1) - 1).SubItems(1).BackColor)

                Pick(f, Band.Item2)

                Assert.Equal(Band.Item3, f.pnlIndex.BackColor)
            Next
        End Using
    End Sub

    <Fact>
    Sub Load_bands_turn_at_10_and_19_and_the_bar_is_full_above_40()
        Using f As New Form1()
            f.Show()
            ' This potato's load is 10 both per 100 g and per serving. That sits exactly on the
            ' band edge and is still green at 90 px.
            Pick(f, "Potato, new, boiled")
            AssertBar(f.pnlLoad100, Color.Green, 90, f.lblGL100, f.lblGL1002, "10.00", True)
            AssertBar(f.pnlLoad, Color.Green, 90, f.lblGL, f.lblGL2, "10.00", True)

            ' Each tuple is grams, colour and width, at a load of 10 per 100 g. 101 g gives 10.1,
            ' yellow, 90.9 → 91 px. 190 g gives 19.0, still yellow at 171. 191 g gives 19.1, red
            ' at 172. 401 g gives 40.1, whose 360.9 px is cut to 360.
            For Each Serving In {(101, Color.Yellow, 91), (190, Color.Yellow, 171), (191, Color.Red, 172), (401, Color.Red, 360)}
                f.updServing.Value = Serving.Item1
                Assert.Equal(Serving.Item2, f.pnlLoad.BackColor)
                Assert.Equal(Serving.Item3, f.pnlLoad.Width)
            Next

            Pick(f, "Graham crackers")
            ' A load of 52 would need 468 px, so the bar stays at its full 360.
            AssertBar(f.pnlLoad100, Color.Red, 360, f.lblGL100, f.lblGL1002, "52.00", True)
        End Using
    End Sub

    <Fact>
    Sub Figures_of_bars_45_px_or_narrower_stand_beside_them()
        Using f As New Form1()
            f.Show()

            Pick(f, "Peanuts")
            ' Peanuts' GI 7 × 2.4 = 16.8 gives a 17 px bar. That is too narrow, so the figure
            ' moves to the label beside it and the inside label is left empty.
            AssertBar(f.pnlIndex, Color.Green, 17, f.lblGI, f.lblGI2, "7", False)

            Pick(f, "Apple")
            ' Apple's 5.00 per 100 g is exactly 45 px and goes beside. Its 6.00 serving load, at
            ' 54 px, fits inside.
            AssertBar(f.pnlLoad100, Color.Green, 45, f.lblGL100, f.lblGL1002, "5.00", False)
            AssertBar(f.pnlLoad, Color.Green, 54, f.lblGL, f.lblGL2, "6.00", True)
        End Using
    End Sub

    <Fact>
    Sub A_food_without_Serve_falls_back_to_100_g_or_3_oz()
        Using f As New Form1()
            f.Show()

            ' Gnocchi has no Serve, so the serving falls back to 100 g and both loads show the
            ' same 19, yellow at 171 px.
            Pick(f, "Gnocchi")

            Assert.Equal(100, f.tbargm.Value)
            Assert.Equal(100D, f.updServing.Value)
            AssertBar(f.pnlLoad100, Color.Yellow, 171, f.lblGL100, f.lblGL1002, "19.00", True)
            AssertBar(f.pnlLoad, Color.Yellow, 171, f.lblGL, f.lblGL2, "19.00", True)

            f.rdoOunces.Checked = True
            ' In ounces the fallback is 3 oz. The gram slider follows as 3 × 28.35 = 85.05, so 85.
            Pick(f, "Yogurt, plain")

            Assert.Equal(3D, f.updServing.Value)
            Assert.Equal(85, f.tbargm.Value)

            ' Same load per gram as the food before: its 100 g bar is still drawn.
            Pick(f, "Milk, full fat")
            Pick(f, "Yogurt, plain")
            AssertBar(f.pnlLoad100, Color.Green, 18, f.lblGL100, f.lblGL1002, "2.00", False)
        End Using
    End Sub

    <Fact>
    Sub A_food_without_GL_per_gram_leaves_both_load_bars_grey()
        Using f As New Form1()
            f.Show()
            Pick(f, "Dates, dried")

            ' Dates is picked first so the grey state must replace coloured bars. With no GL per
            ' gram, the text box is emptied and both load bars return to the full-width grey ???
            ' of the start.
            Pick(f, "Fruit cocktail, canned")

            Assert.Equal("", f.txtGLgr.Text)
            AssertBar(f.pnlLoad100, Color.Gray, 360, f.lblGL100, f.lblGL1002, "???", True)
            AssertBar(f.pnlLoad, Color.Gray, 360, f.lblGL, f.lblGL2, "???", True)
        End Using
    End Sub

    <Fact>
    Sub Advanced_search_compares_GI_less_equal_or_greater_and_an_empty_string_keeps_the_list()
        Using f As New Form1()
            f.Show()
            f.txtSearch.Text = "rice"
            ' Each tuple is the comparison button, the GI value and the one rice food expected.
            ' The comparison narrows the rice matches to that single food.
            For Each Comparison In {(f.rdoLess, 50D, "54"), (f.rdoEqual, 72D, "55"), (f.rdoGreat, 100D, "53")}
                Comparison.Item1.Checked = True
                f.updGI.Value = Comparison.Item2

                f.btnSearch.PerformClick()

                Assert.Equal(New String() {Comparison.Item3}, Numbers(f))
            Next

            ' An empty search leaves the last result, 53, in place instead of listing every food.
            f.txtSearch.Text = ""
            f.btnSearch.PerformClick()

            Assert.Equal(New String() {"53"}, Numbers(f))
        End Using
    End Sub

End Class
