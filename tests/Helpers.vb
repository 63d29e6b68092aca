Imports System.Reflection

' Forms are built and used on one thread at a time: Mono's Windows Forms is not safe otherwise.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Helpers

    ''' <summary>The "#" keys of the rows in the list, top to bottom.</summary>
    Function Numbers(ByVal f As Form1) As String()
        Return f.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    Function Range(ByVal First As Integer, ByVal Last As Integer) As String()
        Return Enumerable.Range(First, Last - First + 1).Select(Function(n) CStr(n)).ToArray()
    End Function

    Function Sorted(ByVal Box As ComboBox) As String()
        Return Box.Items.Cast(Of Object)().Select(Function(o) CStr(o)).OrderBy(Function(s) s).ToArray()
    End Function

    ''' <summary>Clicks the row of the named food: selects it and raises the list's MouseUp.</summary>
    Sub Pick(ByVal f As Form1, ByVal Food As String)
        Dim Row As ListViewItem = f.ListView1.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(2).Text = Food)
        Row.Selected = True
        Raise(f.ListView1, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
    End Sub

    ''' <summary>Calls a control's protected On... method, as a user's action would.</summary>
    Sub Raise(ByVal Target As Control, ByVal Method As String, ByVal Args As EventArgs)
        Target.GetType().GetMethod(Method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Type() {Args.GetType()}, Nothing).Invoke(Target, New Object() {Args})
    End Sub

    ''' <summary>Asserts a bar's colour, width and the figure shown inside or beside it.</summary>
    Sub AssertBar(ByVal Bar As Panel, ByVal Colour As Color, ByVal Width As Integer, ByVal Inside As Label, ByVal Beside As Label, ByVal Figure As String, ByVal FigureInside As Boolean)
        Assert.Equal(Colour, Bar.BackColor)
        Assert.Equal(Width, Bar.Width)
        Assert.Equal(If(FigureInside, Figure, ""), Inside.Text)
        Assert.Equal(If(FigureInside, "", Figure), Beside.Text)
    End Sub

    ''' <summary>
    ''' Starts a timer that, while a modal dialog runs, finds the open form titled Title and hands
    ''' it to Answer, which closes it.
    ''' </summary>
    Function WhenShown(ByVal Title As String, ByVal Answer As Action(Of Form)) As Timer
        Dim Ticker As New Timer With {.Interval = 200}
        AddHandler Ticker.Tick,
            Sub()
                Dim Dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(d) d.Text = Title)
                If Dialog IsNot Nothing Then
                    Ticker.Stop()
                    Answer(Dialog)
                End If
            End Sub
        Ticker.Start()
        Return Ticker
    End Function

End Module
