Imports System.Data.OleDb
Imports System.IO

''' <summary>
''' Main window: a food list filled from Glyco.mdb, three filter combos, a text search, and bars for
''' GI, load per 100 g and load per serving. OleDbConnection1 is shared by every handler, and each
''' one expects it closed on entry and closes it when done.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Entry point. Windows Forms needs the single-threaded apartment for its OLE-based parts, and
    ''' Application.Run returns when Form1 closes.
    ''' </summary>
    <STAThread()> Shared Sub Main()
        Application.Run(New Form1)
    End Sub

    'The following subroutines are used to handel color and size changes on the panels

    'The form is divided up into 6 Panels, two of which are bared based on the Glycemic Index,
    'and four which are bared based on the Glycemic Load (per serving and per 100g)

    'Main Panels (on the Bar graphs)

    'pnlIndex, pnlIndex2 -> Glycemic Index

    'pnlLoad, pnlLoad2 -> Glycemic Load

    'pnlLoad100, and pnlLoad1002 -> 100g Glycemic Load

    'Internal Labels -> the Lables in each of the panels diaply the number in question, but if the panel is two small they became copletly internal 
    'AND DISPLAY NOTHING IN TEH Panel, EXTERNAL LABELS COME INTO PLAY.

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        'CLEAR the listview1 click by default shouldnt be loading it
        ListView1.Items.Clear()

        ' Resetting ComboBox2 and ComboBox3 can raise their SelectedIndexChanged handlers. Those
        ' handlers open and close OleDbConnection1 themselves, so the resets must come before the
        ' Open below, while the connection is still closed.
        ComboBox2.SelectedIndex = -1
        ComboBox3.SelectedIndex = -1

        'WE SET COMBO2 Equal to the sub classs
        Dim StrSQL As String = "SELECT DISTINCT [Food Sub Type] FROM [All foods Sorted] WHERE [Food Type] = ?"


        Dim myReader As OleDbDataReader
        'We set a new OleDbComand 
        Dim myCommand As New OleDbCommand
        myCommand.CommandType = CommandType.Text
        'we set the connection because we dont want to set it at compile time 
        myCommand.Connection = OleDbConnection1
        'we set assign the SQL query to the command text part of SQL command 
        myCommand.CommandText = StrSQL
        'The selected food type is passed as a parameter (used by all three queries)
        myCommand.Parameters.AddWithValue("@FoodType", Convert.ToString(ComboBox1.SelectedItem))

        OleDbConnection1.Open()

        'We set are reader (Which is what we use to read from the DB
        myReader = myCommand.ExecuteReader()
        'We clear the list (cause it might currently contain crap)
        ComboBox2.Items.Clear()
        'We read from the data base 
        While myReader.Read()
            'we retieve data from the reader object via the "Array notation" 
            ComboBox2.Items.Add(myReader.Item("Food Sub Type"))

        End While
        'We close the reader 
        myReader.Close()

        'WE SET COMBO3 Equal to the sub classs
        StrSQL = "SELECT DISTINCT [Food Sub Sub Type] FROM [All foods Sorted] WHERE [Food Type] = ?"


        'We set assign the SQL query to the command text part of SQL command 
        myCommand.CommandText = StrSQL
        'We set are reader (Which is what we use to read from the DB
        myReader = myCommand.ExecuteReader()
        'We clear the list (cause it might currently contain crap)
        ComboBox3.Items.Clear()
        'We read from the data base 
        While myReader.Read()
            'we retieve data from the reader object via the "Array notation" 
            ComboBox3.Items.Add(myReader.Item("Food Sub Sub Type"))

        End While
        ' Closing the connection also closes the reader still open on it, so the next Open and
        ' ExecuteReader start clean.
        OleDbConnection1.Close()
        ComboBox2.Enabled = True
        ComboBox3.Enabled = True

        ' The ? parameter added earlier is still on the command and supplies the food type here.
        StrSQL = "SELECT [#], Food, [GI Glucose] FROM [All foods Sorted] WHERE [Food Type] = ?"

        myCommand.CommandText = StrSQL

        OleDbConnection1.Open()

        myReader = myCommand.ExecuteReader

        'We clear the list (cause it might currently contain crap)
        'We read from the data base 
        Dim FoodNUM, Food As String
        While myReader.Read()

            'we retieve data from the reader object via the "Array notation" 

            FoodNUM = myReader.Item("#")
            Food = myReader.Item("Food")
            Dim item As ListViewItem


            ' Same GI bands as the bar: 55 or less green, up to 69 yellow, otherwise red.
            If myReader.Item("GI Glucose") <= 55 Then

                ' The item text is the "#" key, which sits in the zero-width Number column and is
                ' read back by ListView1_MouseUp. Subitem 1 stays blank so that only its colour
                ' shows in the GI column. UseItemStyleForSubItems must be False or that BackColor
                ' is ignored.
                item = New ListViewItem(FoodNUM, 0)
                item.SubItems.Add("")
                item.SubItems(1).BackColor = Color.Green
                item.SubItems.Add(Food)
                item.UseItemStyleForSubItems = False
                ListView1.Items.Add(item)

            ElseIf myReader.Item("GI Glucose") <= 69 Then

                item = New ListViewItem(FoodNUM, 0)
                item.SubItems.Add("")
                item.SubItems(1).BackColor = Color.Yellow
                item.SubItems.Add(Food)
                item.UseItemStyleForSubItems = False
                ListView1.Items.Add(item)

            Else

                item = New ListViewItem(FoodNUM, 0)
                item.SubItems.Add("")
                item.SubItems(1).BackColor = Color.Red
                item.SubItems.Add(Food)
                item.UseItemStyleForSubItems = False
                ListView1.Items.Add(item)


            End If

        End While

        OleDbConnection1.Close()

    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Check to see if the DB has been tampered with


        Dim FileSize As New FileInfo(AppDomain.CurrentDomain.BaseDirectory & "/Glyco.mdb")
        ' Glyco.mdb is opened only when it is exactly 147456 bytes. A file of any other size shows
        ' the error and closes the form. FileInfo.Length throws FileNotFoundException when the
        ' file is absent, so that case does not reach the message.
        If FileSize.Length = 147456 Then
            'The file isnt tampered with so we can load it up normally


            OleDbConnection1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & System.AppDomain.CurrentDomain.BaseDirectory() & "/Glyco.mdb;Mode=Share Deny None"

            'Loading items into the combo as the database is loaded

            'WE SET COMBO1 Equal to the Food Class
            Dim StrSQL As String = "SELECT DISTINCT [Food Type] FROM [All foods Sorted] ORDER BY [Food Type]"


            Dim myReader As OleDbDataReader
            'We set a new OleDbComand 
            Dim myCommand As New OleDbCommand
            myCommand.CommandType = CommandType.Text
            'we set the connection because we dont want to set it at compile time 
            myCommand.Connection = OleDbConnection1
            'we set assign the SQL query to the command text part of SQL command 
            myCommand.CommandText = StrSQL

            OleDbConnection1.Open()

            'We set are reader (Which is what we use to read from the DB
            myReader = myCommand.ExecuteReader()
            'We clear the list (cause it might currently contain crap)
            'We read from the data base 
            While myReader.Read()
                'we retieve data from the reader object via the "Array notation" 
                ComboBox1.Items.Add(myReader.Item("Food Type"))

            End While
            OleDbConnection1.Close()

            ComboBox2.Enabled = False
            ComboBox3.Enabled = False

            ' On start the unfiltered list is shown, ordered by "#".
            StrSQL = "SELECT [#], Food, [GI Glucose] FROM [All foods Sorted] ORDER BY [#]"

            myCommand.CommandText = StrSQL

            OleDbConnection1.Open()

            myReader = myCommand.ExecuteReader

            ListView1.View = System.Windows.Forms.View.Details

            'We clear the list (cause it might currently contain crap)
            'We read from the data base 
            Dim FoodNUM, Food As String
            While myReader.Read()

                'we retieve data from the reader object via the "Array notation" 

                FoodNUM = myReader.Item("#")
                Food = myReader.Item("Food")
                Dim item As ListViewItem


                If myReader.Item("GI Glucose") <= 55 Then

                    item = New ListViewItem(FoodNUM, 0)
                    item.SubItems.Add("")
                    item.SubItems(1).BackColor = Color.Green
                    item.SubItems.Add(Food)
                    item.UseItemStyleForSubItems = False
                    ListView1.Items.Add(item)

                ElseIf myReader.Item("GI Glucose") <= 69 Then

                    item = New ListViewItem(FoodNUM, 0)
                    item.SubItems.Add("")
                    item.SubItems(1).BackColor = Color.Yellow
                    item.SubItems.Add(Food)
                    item.UseItemStyleForSubItems = False
                    ListView1.Items.Add(item)

                Else

                    item = New ListViewItem(FoodNUM, 0)
                    item.SubItems.Add("")
                    item.SubItems(1).BackColor = Color.Red
                    item.SubItems.Add(Food)
                    item.UseItemStyleForSubItems = False
                    ListView1.Items.Add(item)


                End If

            End While

            OleDbConnection1.Close()

            lblGI.Text = "???"
            lblGL.Text = "???"
            lblGL100.Text = "???"

            ' All three bars start at the full 360 px in their designer grey, with the right-hand
            ' panels at zero width, until a food is picked.
            pnlIndex.Width = 360
            pnlIndex2.Left = pnlIndex.Left + pnlIndex.Width
            pnlIndex2.Width = 360 - pnlIndex.Width
            pnlLoad.Width = 360
            pnlLoad2.Left = pnlLoad.Left + pnlLoad.Width
            pnlLoad2.Width = 360 - pnlLoad.Width
            pnlLoad100.Width = 360
            pnlLoad1002.Left = pnlLoad100.Left + pnlLoad100.Width
            pnlLoad1002.Width = 360 - pnlLoad100.Width
        Else
            'The file has been tampered with so we disaply msgbox as such amnd compeltey exit
            MsgBox("The GlycoLoad Database has become corrupt, please go to http://www.glycoload.example/glycoload to download a new demo version or buy the full cersion", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "GlycoLoad Fatal Error")
            ' Closing the main form from Load ends Application.Run, so the program exits without
            ' showing the window.
            Me.Close()
            Me.Dispose(True)

        End If

    End Sub
    Private Sub txtGI_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGI.TextChanged

        'The system looks at the first bar to make it's adjustments, sp that works for all, also we must config if not all text is added (txt1002)
        'Configs the colors of the panels
        If CDbl(txtGI.Text) <= 55 Then
            pnlIndex.BackColor = Color.Green
        ElseIf CDbl(txtGI.Text) <= 69 Then
            pnlIndex.BackColor = Color.Yellow
        ElseIf CDbl(txtGI.Text) >= 70 Then
            pnlIndex.BackColor = Color.Red
        End If
        'Configs the panel bars (just like the rectangles on a propgame
        If CDbl(txtGI.Text) > 150 Then
            pnlIndex.Width = 360
            pnlIndex2.Width = 360 - pnlIndex.Width
            pnlIndex2.Left = pnlIndex.Left + pnlIndex.Width
        Else
            ' GI 150 fills the 360 px bar, so each GI point is 2.4 px. GI 50 gives 120 px, and
            ' pnlIndex2 takes the other 240 px starting where pnlIndex ends.
            pnlIndex.Width = (CDbl(txtGI.Text) * 2.4)
            pnlIndex2.Width = 360 - pnlIndex.Width
            pnlIndex2.Left = pnlIndex.Left + pnlIndex.Width
        End If
        'The pnlIndex contains the smaller part of the bar, while pnlIndex2 contains the biger part of the bar
        If pnlIndex.Width <= 45 Then
            lblGI.Text = ""
            lblGI2.Text = txtGI.Text
        Else
            lblGI.Text = txtGI.Text
            lblGI2.Text = ""

        End If

    End Sub
    Private Sub txtGLgr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGLgr.TextChanged

        'The method to some of the madduess i was going with the code that looked like this
        'If pnlLoad100.width< 180 the panel would grow down rather than left, but I fixed that :)

        If txtGLgr.Text <> "" Then

            ' txtGLgr holds load per gram or mL, so × 100 gives load per 100 g. Load bands: 10 or
            ' less green, up to 19 yellow, above that red.
            If (CDbl(txtGLgr.Text) * 100) <= 10 Then
                pnlLoad100.BackColor = Color.Green
            ElseIf (CDbl(txtGLgr.Text) * 100) <= 19 Then
                pnlLoad100.BackColor = Color.Yellow
            Else
                pnlLoad100.BackColor = Color.Red
            End If

            If (CDbl(txtGLgr.Text) * 100) > 40 Then
                pnlLoad100.Width = 360
                pnlLoad1002.Width = 360 - pnlLoad100.Width
                pnlLoad1002.Left = pnlLoad100.Left + pnlLoad100.Width
            Else
                ' 9 px per load unit, so a load of 40 fills the 360 px bar. Example: 0.15 per gram
                ' is 15 per 100 g, which is yellow and 135 px wide.
                pnlLoad100.Width = ((CDbl(txtGLgr.Text) * 100) * 9)
                pnlLoad1002.Width = 360 - pnlLoad100.Width
                pnlLoad1002.Left = pnlLoad100.Left + pnlLoad100.Width
            End If

            ' Same 45 px rule as the GI bar, with the value shown to two decimals.
            If pnlLoad100.Width > 45 Then
                lblGL100.Text = (CDbl(txtGLgr.Text) * 100).ToString("F2")
                lblGL1002.Text = ""
            Else
                lblGL100.Text = ""
                lblGL1002.Text = (CDbl(txtGLgr.Text) * 100).ToString("F2")

            End If

            ' The serving load always multiplies by tbargm, which holds grams even in ounces mode.
            ' Example: 0.15 per gram at 200 g is 30, which is red and 270 px wide.
            If (CDbl(txtGLgr.Text) * tbargm.Value) <= 10 Then
                pnlLoad.BackColor = Color.Green
            ElseIf (CDbl(txtGLgr.Text) * tbargm.Value) <= 19 Then
                pnlLoad.BackColor = Color.Yellow
            Else
                pnlLoad.BackColor = Color.Red
            End If

            'Config the bar panels to handle the calculation the GL
            If (CDbl(txtGLgr.Text) * tbargm.Value) > 40 Then
                pnlLoad.Width = 360
                pnlLoad2.Width = 360 - pnlLoad.Width
                pnlLoad2.Left = pnlLoad.Left + pnlLoad.Width
            Else
                pnlLoad.Width = ((CDbl(txtGLgr.Text) * tbargm.Value) * 9)
                pnlLoad2.Width = 360 - pnlLoad.Width
                pnlLoad2.Left = pnlLoad.Left + pnlLoad.Width
            End If

            If pnlLoad.Width > 45 Then
                lblGL.Text = (CDbl(txtGLgr.Text) * tbargm.Value).ToString("F2")
                lblGL2.Text = ""
            Else
                lblGL.Text = ""
                lblGL2.Text = (CDbl(txtGLgr.Text) * tbargm.Value).ToString("F2")

            End If




        Else
            '(likewise as the same doth apply above)

            pnlLoad100.BackColor = Color.Gray
            pnlLoad.BackColor = Color.Gray

            pnlLoad100.Width = 360
            pnlLoad1002.Width = 360 - pnlLoad100.Width
            pnlLoad1002.Left = pnlLoad100.Left + pnlLoad100.Width

            lblGL100.Text = "???"
            lblGL1002.Text = ""

            'Config the bar panels to handle the calculation the GL
            pnlLoad.Width = 360
            pnlLoad2.Width = 360 - pnlLoad.Width
            pnlLoad2.Left = pnlLoad.Left + pnlLoad.Width

            lblGL.Text = "???"
            lblGL2.Text = ""

        End If

    End Sub
    ''' <summary>
    ''' Runs for user edits and for every Value set in code (radio handlers, scroll handlers, food
    ''' selection). The bar for the checked unit takes the value directly, and the other bar gets
    ''' the converted, rounded figure.
    ''' </summary>
    Private Sub updServing_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updServing.ValueChanged

        'We find out which is checked Oz, gm, or nothing first 
        If rdoGrams.Checked Then
            'We set the grams portion on regardless of how much it is set
            tbargm.Value = updServing.Value
            ' 0.035274 ounces per gram. Assigning a Double to the Integer TrackBar.Value rounds to
            ' a whole number, so 100 g gives 3.53 and shows as 4 oz. 908 g gives 32.03 and rounds
            ' to 32, the ounce bar's maximum.
            tbarOz.Value = updServing.Value * 0.035274
        ElseIf rdoOunces.Checked Then
            'We set the ounces portion on regardless of how much it is set
            tbarOz.Value = updServing.Value
            'sets the other bar properly
            tbargm.Value = updServing.Value * 28.3495231

        End If

        If txtGLgr.Text <> "" Then


            If (CDbl(txtGLgr.Text) * tbargm.Value) <= 10 Then
                pnlLoad.BackColor = Color.Green
            ElseIf (CDbl(txtGLgr.Text) * tbargm.Value) <= 19 Then
                pnlLoad.BackColor = Color.Yellow
            Else
                pnlLoad.BackColor = Color.Red
            End If

            'Config the bar panels to handle the calculation the GL
            If (CDbl(txtGLgr.Text) * tbargm.Value) > 40 Then
                pnlLoad.Width = 360
                pnlLoad2.Width = 360 - pnlLoad.Width
                pnlLoad2.Left = pnlLoad.Left + pnlLoad.Width
            Else
                pnlLoad.Width = ((CDbl(txtGLgr.Text) * tbargm.Value) * 9)
                pnlLoad2.Width = 360 - pnlLoad.Width
                pnlLoad2.Left = pnlLoad.Left + pnlLoad.Width
            End If

            If pnlLoad.Width > 45 Then
                lblGL.Text = (CDbl(txtGLgr.Text) * tbargm.Value).ToString("F2")
                lblGL2.Text = ""
            Else
                lblGL.Text = ""
                lblGL2.Text = (CDbl(txtGLgr.Text) * tbargm.Value).ToString("F2")

            End If

        Else
            pnlLoad.BackColor = Color.Gray


            'Config the bar panels to handle the calculation the GL
            pnlLoad.Width = 360

            lblGL.Text = "???"
            lblGL2.Text = ""

        End If

    End Sub
    ''' <summary>
    ''' Scroll fires only when the user moves the bar, not when code sets Value, so the
    ''' cross-assignments between the two bars do not loop back here. Setting updServing in grams
    ''' mode does raise updServing_ValueChanged, which redraws the serving bar as well.
    ''' </summary>
    Private Sub tbargm_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbargm.Scroll

        'First we must set the gr and disp OZ e actual equivalent becuase it has been moved, we do this to avoid .xx numbers
        tbarOz.Value = tbargm.Value * 0.035274

        'Then fix the checked item (can also be done refrences to how the other one did it
        If rdoGrams.Checked Then
            'We set the grams portion on regardless of how much it is set
            updServing.Value = tbargm.Value

        End If

        'then go the rest

        If txtGLgr.Text <> "" Then

            If (CDbl(txtGLgr.Text) * tbargm.Value) <= 10 Then
                pnlLoad.BackColor = Color.Green
            ElseIf (CDbl(txtGLgr.Text) * tbargm.Value) <= 19 Then
                pnlLoad.BackColor = Color.Yellow
            Else
                pnlLoad.BackColor = Color.Red
            End If

            'Config the bar panels to handle the calculation the GL
            If (CDbl(txtGLgr.Text) * tbargm.Value) > 40 Then
                pnlLoad.Width = 360
                pnlLoad2.Width = 360 - pnlLoad.Width
                pnlLoad2.Left = pnlLoad.Left + pnlLoad.Width
            Else
                pnlLoad.Width = ((CDbl(txtGLgr.Text) * tbargm.Value) * 9)
                pnlLoad2.Width = 360 - pnlLoad.Width
                pnlLoad2.Left = pnlLoad.Left + pnlLoad.Width
            End If

        Else
            pnlLoad.BackColor = Color.Gray

            'Config the bar panels to handle the calculation the GL
            pnlLoad.Width = 360

            lblGL.Text = "???"
            lblGL2.Text = ""

        End If

    End Sub
    ''' <summary>
    ''' Moving the ounce bar sets tbargm to ounces × 28.3495231, rounded to whole grams. 3 oz is
    ''' 85.05 g, stored as 85, and 32 oz is 907.18 g, stored as 907, inside tbargm's 908 maximum. In
    ''' ounces mode updServing follows this bar.
    ''' </summary>
    Private Sub tbarOz_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbarOz.Scroll

        'We know if they move this bar then the other has to move, IF it is in the disabled it will automatically move as usual,, but a complication comes up when it is the enabled tbar
        '(So i think heer we sort of have to contraindicate, If they change the onez to gm then updServing should be equal, likewise if ounces then 1002 should be. I think its ounces down there, and gr up here


        'Then we change the Disabled one, then we change updeatTBegin
        'First we must set the gr and disp OZ e actual equivalent becuase it has been moved, we do this to avoid .xx numbers
        tbargm.Value = tbarOz.Value * 28.3495231

        'Then fix the checked item (can also be done refrences to how the other one did it
        If rdoOunces.Checked Then
            'We set the ounces portion on regardless of how much it is set
            updServing.Value = tbarOz.Value
        End If

        'then go the rest

        If txtGLgr.Text <> "" Then

            If (CDbl(txtGLgr.Text) * tbargm.Value) <= 10 Then
                pnlLoad.BackColor = Color.Green
            ElseIf (CDbl(txtGLgr.Text) * tbargm.Value) <= 19 Then
                pnlLoad.BackColor = Color.Yellow
            Else
                pnlLoad.BackColor = Color.Red
            End If

            'Config the bar panels to handle the calculation the GL
            If (CDbl(txtGLgr.Text) * tbargm.Value) > 40 Then
                pnlLoad.Width = 360
                pnlLoad2.Width = 360 - pnlLoad.Width
                pnlLoad2.Left = pnlLoad.Left + pnlLoad.Width
            Else
                pnlLoad.Width = ((CDbl(txtGLgr.Text) * tbargm.Value) * 9)
                pnlLoad2.Width = 360 - pnlLoad.Width
                pnlLoad2.Left = pnlLoad.Left + pnlLoad.Width
            End If

        Else
            pnlLoad.BackColor = Color.Gray

            'Config the bar panels to handle the calculation the GL
            pnlLoad.Width = 360
            lblGL.Text = "???"
            lblGL2.Text = ""

        End If

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        ' An empty search string does nothing and leaves the list as it was.
        If txtSearch.Text <> "" Then

            ' Clearing ComboBox1 can raise its handler, which refills the list and enables the sub
            ' type boxes. The disabling and clearing that follow undo that before the search
            ' results go in.
            ComboBox1.SelectedIndex = -1
            ComboBox2.Enabled = False
            ComboBox3.Enabled = False

            ListView1.Items.Clear()

            'We set a new OleDbComand 
            Dim myCommand As New OleDbCommand
            myCommand.CommandType = CommandType.Text
            'we set the connection because we dont want to set it at compile time 
            myCommand.Connection = OleDbConnection1


            If CheckBox1.Checked = False Then

                Dim strSQL As String = "SELECT [#], Food, [GI Glucose] FROM [All foods Sorted] WHERE Food LIKE ? OR [Food Type] LIKE ? OR [Food Sub Type] LIKE ? OR [Food Sub Sub Type] LIKE ?"

                myCommand.CommandText = strSQL

            Else

                ' rdoLess, rdoEqual and rdoGreat share the form as their container (rdoGrams and
                ' rdoOunces sit in GroupBox4). So one of the three stays checked, rdoEqual by
                ' default, and the command text is always set.
                If rdoLess.Checked Then

                    ' updGI.Value is joined into the text instead of bound, so the ? count stays
                    ' at four in every branch.
                    Dim strSQL As String = "SELECT [#], Food, [GI Glucose] FROM [All foods Sorted] WHERE (Food LIKE ? OR [Food Type] LIKE ? OR [Food Sub Type] LIKE ? OR [Food Sub Sub Type] LIKE ?) AND ([GI Glucose] < " & updGI.Value & ")"

                    myCommand.CommandText = strSQL

                ElseIf rdoEqual.Checked Then

                    Dim strSQL As String = "SELECT [#], Food, [GI Glucose] FROM [All foods Sorted] WHERE (Food LIKE ? OR [Food Type] LIKE ? OR [Food Sub Type] LIKE ? OR [Food Sub Sub Type] LIKE ?) AND ([GI Glucose] = " & updGI.Value & ")"

                    myCommand.CommandText = strSQL

                ElseIf rdoGreat.Checked Then

                    Dim strSQL As String = "SELECT [#], Food, [GI Glucose] FROM [All foods Sorted] WHERE (Food LIKE ? OR [Food Type] LIKE ? OR [Food Sub Type] LIKE ? OR [Food Sub Sub Type] LIKE ?) AND ([GI Glucose] > " & updGI.Value & ")"

                    myCommand.CommandText = strSQL

                End If

            End If

            'The search string is passed as a parameter for each of the four columns
            Dim SearchPattern As String = "%" & txtSearch.Text & "%"
            ' One value per ? marker. OleDb binds by position and ignores these names, so the
            ' count must match the four LIKE markers in every command text above. The % on both
            ' sides makes a contains match, and a % or _ typed into the search box also acts as a
            ' wildcard.
            myCommand.Parameters.AddWithValue("@Food", SearchPattern)
            myCommand.Parameters.AddWithValue("@FoodType", SearchPattern)
            myCommand.Parameters.AddWithValue("@FoodSubType", SearchPattern)
            myCommand.Parameters.AddWithValue("@FoodSubSubType", SearchPattern)

            OleDbConnection1.Open()

            'We set are reader (Which is what we use to read from the DB
            Dim myReader As OleDbDataReader = myCommand.ExecuteReader()
            'We clear the list (cause it might currently contain crap)
            'We read from the data base 

            Dim FoodNUM, Food As String
            While myReader.Read()

                'we retieve data from the reader object via the "Array notation" 

                FoodNUM = myReader.Item("#")
                Food = myReader.Item("Food")
                Dim item As ListViewItem


                If myReader.Item("GI Glucose") <= 55 Then

                    item = New ListViewItem(FoodNUM, 0)
                    item.SubItems.Add("")
                    item.SubItems(1).BackColor = Color.Green
                    item.SubItems.Add(Food)
                    item.UseItemStyleForSubItems = False
                    ListView1.Items.Add(item)

                ElseIf myReader.Item("GI Glucose") <= 69 Then

                    item = New ListViewItem(FoodNUM, 0)
                    item.SubItems.Add("")
                    item.SubItems(1).BackColor = Color.Yellow
                    item.SubItems.Add(Food)
                    item.UseItemStyleForSubItems = False
                    ListView1.Items.Add(item)

                Else

                    item = New ListViewItem(FoodNUM, 0)
                    item.SubItems.Add("")
                    item.SubItems(1).BackColor = Color.Red
                    item.SubItems.Add(Food)
                    item.UseItemStyleForSubItems = False
                    ListView1.Items.Add(item)


                End If

            End While
            OleDbConnection1.Close()
        End If

    End Sub
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged

        ListView1.Items.Clear()

        ' Reset before the Open below, since ComboBox3's handler opens and closes the same
        ' connection. The list here is filtered by type and sub type only.
        ComboBox3.SelectedIndex = -1
        Dim StrSQL As String = "SELECT [#], Food, [GI Glucose] FROM [All foods Sorted] WHERE [Food Type] = ? AND [Food Sub Type] = ?"


        Dim myReader As OleDbDataReader
        'We set a new OleDbComand 
        Dim myCommand As New OleDbCommand

        'we set the connection because we dont want to set it at compile time 
        myCommand.Connection = OleDbConnection1
        'we set assign the SQL query to the command text part of SQL command 
        myCommand.CommandText = StrSQL
        'The selected type and sub type are passed as parameters
        myCommand.Parameters.AddWithValue("@FoodType", Convert.ToString(ComboBox1.SelectedItem))
        ' Bound by position: type first, then sub type, as in the WHERE clause.
        myCommand.Parameters.AddWithValue("@FoodSubType", Convert.ToString(ComboBox2.SelectedItem))

        OleDbConnection1.Open()

        'We set are reader (Which is what we use to read from the DB
        myReader = myCommand.ExecuteReader()
        'We clear the list (cause it might currently contain crap)
        'We read from the data base 
        Dim FoodNUM, Food As String
        While myReader.Read()

            'we retieve data from the reader object via the "Array notation" 

            FoodNUM = myReader.Item("#")
            Food = myReader.Item("Food")
            Dim item As ListViewItem


            If myReader.Item("GI Glucose") <= 55 Then

                item = New ListViewItem(FoodNUM, 0)
                item.SubItems.Add("")
                item.SubItems(1).BackColor = Color.Green
                item.SubItems.Add(Food)
                item.UseItemStyleForSubItems = False
                ListView1.Items.Add(item)

            ElseIf myReader.Item("GI Glucose") <= 69 Then

                item = New ListViewItem(FoodNUM, 0)
                item.SubItems.Add("")
                item.SubItems(1).BackColor = Color.Yellow
                item.SubItems.Add(Food)
                item.UseItemStyleForSubItems = False
                ListView1.Items.Add(item)

            Else

                item = New ListViewItem(FoodNUM, 0)
                item.SubItems.Add("")
                item.SubItems(1).BackColor = Color.Red
                item.SubItems.Add(Food)
                item.UseItemStyleForSubItems = False
                ListView1.Items.Add(item)


            End If

        End While
        OleDbConnection1.Close()
    End Sub
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged

        ListView1.Items.Clear()

        ' Filters by type and sub sub type and leaves the sub type out.
        Dim StrSQL As String = "SELECT [#], Food, [GI Glucose] FROM [All foods Sorted] WHERE [Food Type] = ? AND [Food Sub Sub Type] = ?"


        Dim myReader As OleDbDataReader
        'We set a new OleDbComand 
        Dim myCommand As New OleDbCommand

        'we set the connection because we dont want to set it at compile time 
        myCommand.Connection = OleDbConnection1
        'we set assign the SQL query to the command text part of SQL command 
        myCommand.CommandText = StrSQL
        'The selected type and sub sub type are passed as parameters
        myCommand.Parameters.AddWithValue("@FoodType", Convert.ToString(ComboBox1.SelectedItem))
        ' Bound by position: type first, then sub sub type, as in the WHERE clause.
        myCommand.Parameters.AddWithValue("@FoodSubSubType", Convert.ToString(ComboBox3.SelectedItem))

        OleDbConnection1.Open()

        'We set are reader (Which is what we use to read from the DB
        myReader = myCommand.ExecuteReader()
        'We clear the list (cause it might currently contain crap)
        'We read from the data base 

        Dim FoodNUM, Food As String

        While myReader.Read()

            'we retieve data from the reader object via the "Array notation" 

            FoodNUM = myReader.Item("#")
            Food = myReader.Item("Food")
            Dim item As ListViewItem


            If myReader.Item("GI Glucose") <= 55 Then

                item = New ListViewItem(FoodNUM, 0)
                item.SubItems.Add("")
                item.SubItems(1).BackColor = Color.Green
                item.SubItems.Add(Food)
                item.UseItemStyleForSubItems = False
                ListView1.Items.Add(item)

            ElseIf myReader.Item("GI Glucose") <= 69 Then

                item = New ListViewItem(FoodNUM, 0)
                item.SubItems.Add("")
                item.SubItems(1).BackColor = Color.Yellow
                item.SubItems.Add(Food)
                item.UseItemStyleForSubItems = False
                ListView1.Items.Add(item)

            Else

                item = New ListViewItem(FoodNUM, 0)
                item.SubItems.Add("")
                item.SubItems(1).BackColor = Color.Red
                item.SubItems.Add(Food)
                item.UseItemStyleForSubItems = False
                ListView1.Items.Add(item)


            End If

        End While

        OleDbConnection1.Close()

    End Sub

    ''' <summary>
    ''' Closing the main form ends Application.Run and so the program.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Me.Close()
        Me.Dispose()


    End Sub

    ''' <summary>
    ''' About is shown modally, so the main window waits until it is closed.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Dim mydialog As New About

        mydialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' Value is taken from tbarOz (0 to 32) before Maximum drops to 32, so it already fits the new
    ''' range.
    ''' </summary>
    Private Sub rdoOunces_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoOunces.CheckedChanged

        'If the checked auto property is true then
        If rdoOunces.Checked Then
            'Set tbarOz to be enabled
            tbarOz.Enabled = True
            'We set a false txt1002 to gram after it is not checked 
            txtUnits.Text = "Ounces"
            'The value of tbarOz is now the Ounce 
            updServing.Value = tbarOz.Value
            'the value and minimum and max are different for that unit
            updServing.Maximum = tbarOz.Maximum
            updServing.Minimum = 0
            'the other is disabled
            tbargm.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Maximum is raised to 908 before Value takes tbargm's grams. Setting a Value above the
    ''' current Maximum (32 while in ounces) throws ArgumentOutOfRangeException. Both radio handlers
    ''' run on check and on uncheck, and only the one being checked acts.
    ''' </summary>
    Private Sub rdoGrams_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoGrams.CheckedChanged

        'If the checked auto property is true then
        If rdoGrams.Checked Then
            'Set tbargm to be enabled
            tbargm.Enabled = True
            'We set a false txt1002 to gram after it is not checked 
            txtUnits.Text = "grams/mL"
            'the value and minimum and max are different for that unit
            updServing.Maximum = tbargm.Maximum
            updServing.Minimum = 0
            'The value of tbargm is now the gram 
            updServing.Value = tbargm.Value
            'the other is disabled
            tbarOz.Enabled = False

        End If

    End Sub

    Private Sub txtSearch_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress

        If e.KeyChar = ControlChars.Cr Then
            ' Enter in the search box runs the same search as the button.
            btnSearch_Click(sender, e)
        End If

    End Sub


    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp

        If ListView1.SelectedIndices.Count > 0 Then

            ' MultiSelect is off in the designer, so the first selected row is the only one.
            ' SubItems(0) is the "#" key kept in the zero-width Number column.
            Dim FoodNUM As String = ListView1.SelectedItems(0).SubItems(0).Text

            ' The IsDBNull checks below go by position in this select list: 0 GI Glucose, 1 GL, 2
            ' GL per gram or mL, 3 GL per oz, 4 Serve, and 5 to 7 the three type columns.
            ' Reordering the columns means renumbering every check.
            Dim StrSQL As String = "SELECT [GI Glucose], GL, [GL per gram or mL], [GL per oz], Serve, [Food Type], [Food Sub Type], [Food Sub Sub Type] FROM [All foods Sorted] WHERE [#] = " & FoodNUM

            Dim myReader As OleDbDataReader
            'We set a new OleDbComand 
            Dim myCommand As New OleDbCommand

            'The units

            If rdoOunces.Checked Then
                txtUnits.Text = "Ounces"
            Else
                txtUnits.Text = "grams/mL"
            End If

            myCommand.CommandType = CommandType.Text
            'we set the connection because we dont want to set it at compile time 
            myCommand.Connection = OleDbConnection1
            'we set assign the SQL query to the command text part of SQL command 
            myCommand.CommandText = StrSQL

            OleDbConnection1.Open()

            myReader = myCommand.ExecuteReader()


            myReader.Read()

            'Experimental Start 


            'Because the vast majority of the food items do not have a reeal serve size lsited in the database 
            '(mostly because it changes from state to state, and a serving size is determined state to state, much as the GL or GI , but like we said vast majority)
            'If there is no serving size (ie the serving size is DBNULL We set the serving size to it's default percentages for 100g and 3 oz
            'using the tbar and setting that as the original serving size
            'But if there is a serving size listen, then the server size is dependent on the radio button enabled
            'However just to be safe it is best to have this superimposed function in the updServing txt1002
            'For the record, the rdoOunces checked and then the is chechked signals sets that bar as the text valie
            'of the the other bar as well as the value of the serving size txt1002
            'but if gm is 100 the we txt1002 update the Serve item the exact equivalence which otherwise would be knd of hart to figuree out
            'without manual calculation

            'Essetnially speaking in serving size is dependant on the size of ounces for grams, and if there is no cell then it should ad apprpirate values

            If myReader.IsDBNull(4) Then

                ' With no Serve value the serving falls back to 100 g and 3 oz. Full bars with
                ' "???" stay until txtGLgr is set below. Clearing it first makes that setting
                ' redraw them even when the text is the previous food's.
                txtGLgr.Text = ""
                tbargm.Value = 100
                tbarOz.Value = 3
                pnlLoad100.Width = 360
                pnlLoad1002.Width = 360 - pnlLoad100.Width
                pnlLoad1002.Left = pnlLoad100.Left + pnlLoad100.Width
                lblGL100.Text = "???"

                pnlLoad.Width = 360
                pnlLoad2.Width = 360 - pnlLoad.Width
                pnlLoad2.Left = pnlLoad.Left + pnlLoad.Width
                lblGL.Text = "???"

                If rdoOunces.Checked Then

                    updServing.Value = 3

                Else

                    updServing.Value = 100

                End If
            Else

                'PREPARING FOR FUTHER CHANGES
                tbargm.Value = myReader.Item("Serve")
                tbarOz.Value = myReader.Item("Serve") * 0.035274

                'End Experimental 

                If rdoOunces.Checked Then

                    ' The serving box keeps the unrounded ounce figure, while the ounce bar above
                    ' holds the rounded one.
                    updServing.Value = myReader.Item("Serve") * 0.035274

                Else

                    updServing.Value = myReader.Item("Serve")

                End If

            End If

            If myReader.IsDBNull(0) Then

                txtGI.Text = ""

            Else

                txtGI.Text = myReader.Item("GI Glucose")

            End If

            If myReader.IsDBNull(1) Then

                txtGL.Text = ""

            Else

                txtGL.Text = myReader.Item("GL")

            End If
            If myReader.IsDBNull(3) Then

                txtGLoz.Text = ""

            Else

                txtGLoz.Text = myReader.Item("GL per oz")

            End If
            ' txtGLgr is assigned after the serving is set, so its TextChanged handler redraws
            ' both load bars with the new serving weight. If the text equals the previous food's
            ' text, no TextChanged fires and the bars keep what the serving code above left
            ' (for a food with no Serve it cleared the text, so a value here always fires it).
            If myReader.IsDBNull(2) Then

                txtGLgr.Text = ""

            Else

                txtGLgr.Text = myReader.Item("GL per gram or mL")

            End If
            If myReader.IsDBNull(5) Then

                txtType.Text = ""

            Else

                txtType.Text = myReader.Item("Food Type")

            End If
            If myReader.IsDBNull(6) Then

                txtSubType.Text = ""

            Else

                txtSubType.Text = myReader.Item("Food Sub Type")

            End If
            If myReader.IsDBNull(7) Then

                txtSubSubType.Text = ""

            Else

                txtSubSubType.Text = myReader.Item("Food Sub Sub Type")

            End If
            OleDbConnection1.Close()
        End If

    End Sub

    ''' <summary>
    ''' This only changes visibility. btnSearch_Click checks CheckBox1.Checked itself, and the box
    ''' starts checked, so the GI filter applies by default.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        'If the checked auto property is true then
        If CheckBox1.Checked Then

            lblGISearch.Visible = True
            rdoLess.Visible = True
            rdoEqual.Visible = True
            rdoGreat.Visible = True
            updGI.Visible = True

        Else

            lblGISearch.Visible = False
            rdoLess.Visible = False
            rdoEqual.Visible = False
            rdoGreat.Visible = False
            updGI.Visible = False


        End If

    End Sub

    ''' <summary>
    ''' Opens the purchase page through the system's default handler for web addresses.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem5.Click

        System.Diagnostics.Process.Start("http://www.glycoload.example/glycoload")


    End Sub
End Class
