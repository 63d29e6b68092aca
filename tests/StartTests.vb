Imports System.IO

''' <summary>Jobs 1, 10 and 11: start, File > Exit, Help > About.</summary>
Public Class StartTests

    <Fact>
    Sub Start_lists_every_food_and_the_types()
        Using f As New Form1()
            f.Show()

            Assert.NotNull(f.Icon)
            ' The eight types are expected in exactly this order, which is alphabetical.
            Assert.Equal(New String() {"Bakery", "Beverages", "Cereals and Grains", "Dairy", "Fruits", "Legumes and Nuts", "Snacks and Sweets", "Vegetables"}, f.ComboBox1.Items.Cast(Of Object)().Select(Function(o) CStr(o)).ToArray())
            Assert.Equal(Range(1, 115), Numbers(f))
            Assert.Equal("Bagel, white", f.ListView1.Items(0).SubItems(2).Text)
            ' The GI cell colours of the first five rows come from each food's GI band.
            Assert.Equal(New Color() {Color.Red, Color.Red, Color.Green, Color.Green, Color.Yellow}, f.ListView1.Items.Cast(Of ListViewItem)().Take(5).Select(Function(i) i.SubItems(1).BackColor).ToArray())
            Assert.False(f.ComboBox2.Enabled)
            Assert.False(f.ComboBox3.Enabled)
            ' Before any food is picked, all three bars are grey at the full 360 px with ???
            ' inside.
            For Each Bar As Panel In New Panel() {f.pnlIndex, f.pnlLoad100, f.pnlLoad}
                Assert.Equal(Color.Gray, Bar.BackColor)
                Assert.Equal(360, Bar.Width)
            Next
            Assert.Equal("???", f.lblGI.Text)
            Assert.Equal("???", f.lblGL100.Text)
            Assert.Equal("???", f.lblGL.Text)
        End Using
    End Sub

    <Fact>
    Sub Start_with_a_database_of_another_size_says_it_is_corrupt_and_closes()
        Dim Database As String = AppDomain.CurrentDomain.BaseDirectory & "/Glyco.mdb"
        ' The real bytes are kept so that Finally can restore the file, since every other test
        ' opens the same database.
        Dim Original As Byte() = File.ReadAllBytes(Database)
        Dim Shown As Boolean
        Try
            ' One extra byte changes the file's size, which the form treats as corruption.
            File.AppendAllText(Database, "x")
            Dim f As New Form1()
            ' The error box appears while Show is still running Load. The timer is therefore
            ' started first and closes the box from within that box's own message loop.
            Dim Ticker As Timer = WhenShown("GlycoLoad Fatal Error",
                Sub(Box)
                    Shown = True
                    Box.Close()
                End Sub)
            Try
                f.Show()
            Catch ex As NullReferenceException
                ' Mono's Windows Forms, after Close in Load (see ../shared/JOBS.md)
            End Try
            Ticker.Dispose()

            Assert.True(Shown)
            ' Once the box closes, the form closes itself, so it ends disposed.
            Assert.True(f.IsDisposed)
        Finally
            File.WriteAllBytes(Database, Original)
        End Try
    End Sub

    <Fact>
    Sub File_Exit_closes_the_window()
        ' No Using here: File > Exit must dispose the form itself, which the final check proves.
        Dim f As New Form1()
        f.Show()

        f.MenuItem3.PerformClick()

        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Sub Help_About_opens_the_dialog_modally_and_returns()
        Using f As New Form1()
            f.Show()
            Dim Seen As Form = Nothing
            Dim Modal As Boolean
            ' WhenShown's timer ticks inside the dialog's modal loop. The handler records Modal
            ' before clicking OK, while the dialog is still open.
            Using Ticker As Timer = WhenShown("About",
                Sub(Dialog)
                    Seen = Dialog
                    Modal = Dialog.Modal
                    CType(Dialog, About).btnOK.PerformClick()
                End Sub)

                ' PerformClick returns only after the dialog has closed, so the checks below see
                ' it hidden and the main window still visible.
                f.MenuItem4.PerformClick()
            End Using

            Assert.IsType(Of About)(Seen)
            Assert.True(Modal)
            Assert.False(Seen.Visible)
            Assert.True(f.Visible)
        End Using
    End Sub

End Class
