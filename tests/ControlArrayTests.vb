Imports System.Reflection

<TestFixture>
Public Class ControlArrayTests
    ''' <summary>
    ''' The form every array puts its controls on; each test gets a new one, so counts of the host's
    ''' controls start at zero.
    ''' </summary>
    Private host As Form

    ''' <summary>
    ''' SetUp shows a new host before every test and TearDown closes it afterwards, so controls from
    ''' one test never count in the next.
    ''' </summary>
    <SetUp>
    Public Sub ShowHost()
        host = New Form
        host.Show()
    End Sub

    <TearDown>
    Public Sub CloseHost()
        host.Close()
    End Sub

    ''' <summary>
    ''' Calls a protected On... method by reflection, since those raise the control's events only
    ''' from inside it; GetMethod looks among non-public instance methods by name, and Invoke passes
    ''' e as the only argument.
    ''' </summary>
    Private Shared Sub Raise(ByVal target As Control, ByVal name As String, ByVal e As EventArgs)
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
    End Sub

    ''' <summary>
    ''' Shared checks for every array type: the first control exists at once, tagged 1 and on the
    ''' host; addNew gives tag 2 at position 1; remove drops it from both array and host; after
    ''' another add, reNew leaves one new hidden control as the host's only child and disposes the
    ''' old first one.
    ''' </summary>
    Private Sub CheckArray(ByVal array As CollectionBase, ByVal addNew As Func(Of Control), ByVal reNew As Action, ByVal remove As Action)
        Dim first As Control = CType(array, IList)(0)
        Assert.AreEqual(1, first.Tag)
        Assert.IsTrue(host.Controls.Contains(first))
        Dim second As Control = addNew()
        Assert.AreEqual(2, second.Tag)
        Assert.AreSame(second, CType(array, IList)(1))
        remove()
        Assert.AreEqual(1, array.Count)
        Assert.IsFalse(host.Controls.Contains(second))
        ' The result is discarded; this only puts a second control in place, so reNew must still
        ' end with exactly one.
        addNew()
        reNew()
        Assert.AreEqual(1, array.Count)
        Assert.AreEqual(1, host.Controls.Count)
        Dim fresh As Control = CType(array, IList)(0)
        Assert.AreSame(fresh, host.Controls(0))
        ' ReNew builds a new control rather than keeping the first one, and the old one must be
        ' disposed.
        Assert.AreNotSame(first, fresh)
        Assert.IsTrue(first.IsDisposed)
        ' The rebuilt control starts hidden, unlike the label array's first control, which is
        ' checked as visible before CheckArray runs.
        Assert.IsFalse(fresh.Visible)
    End Sub

    <Test>
    Public Sub J8_ButtonArray()
        Dim buttons As New ButtonArray(host)
        ' The lambda returns AddNewButton's result as a Control to fit the Func, while ReNew and
        ' Remove pass as method pointers.
        CheckArray(buttons, Function() buttons.AddNewButton(), AddressOf buttons.ReNew, AddressOf buttons.Remove)
        Dim raised As New List(Of String)
        AddHandler buttons.MouseClick, Sub(s, e) raised.Add("click")
        AddHandler buttons.MouseDown, Sub(s, e) raised.Add("down")
        ' Raising OnClick must reach the array's MouseClick handler; the list order shows each
        ' event fired once, in the order raised.
        Raise(buttons(0), "OnClick", EventArgs.Empty)
        Raise(buttons(0), "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.AreEqual({"click", "down"}, raised)
    End Sub

    <Test>
    Public Sub J8_TextBoxArray()
        Dim boxes As New TextBoxArray(host)
        CheckArray(boxes, Function() boxes.AddNewTextBox(), AddressOf boxes.ReNew, AddressOf boxes.Remove)
        Dim raised As New List(Of String)
        AddHandler boxes.TextChanged, Sub(s, e) raised.Add("text")
        AddHandler boxes.LostFocus, Sub(s, e) raised.Add("lost")
        AddHandler boxes.Leave, Sub(s, e) raised.Add("leave")
        AddHandler boxes.KeyDown, Sub(s, e) raised.Add("key")
        ' Setting Text raises TextChanged directly, with no reflection.
        boxes(0).Text = "x"
        Raise(boxes(0), "OnLostFocus", EventArgs.Empty)
        Raise(boxes(0), "OnLeave", EventArgs.Empty)
        Raise(boxes(0), "OnKeyDown", New KeyEventArgs(Keys.A))
        Assert.AreEqual({"text", "lost", "leave", "key"}, raised)
    End Sub

    <Test>
    Public Sub J8_ComboBoxArray()
        Dim combos As New ComboBoxArray(host)
        CheckArray(combos, Function() combos.AddNewComboBox(), AddressOf combos.ReNew, AddressOf combos.Remove)
        Dim raised As New List(Of String)
        AddHandler combos.SelectedIndexChanged, Sub(s, e) raised.Add("index")
        AddHandler combos.LostFocus, Sub(s, e) raised.Add("lost")
        ' An item must exist before SelectedIndex 0 is valid; moving to it raises
        ' SelectedIndexChanged.
        combos(0).Items.Add("a")
        combos(0).SelectedIndex = 0
        Raise(combos(0), "OnLostFocus", EventArgs.Empty)
        Assert.AreEqual({"index", "lost"}, raised)
    End Sub

    <Test>
    Public Sub J8_LabelArray()
        Dim labels As New LabelArray(host)
        Assert.IsTrue(labels(0).Visible)
        CheckArray(labels, Function() labels.AddNewLabel(), AddressOf labels.ReNew, AddressOf labels.Remove)
    End Sub
End Class
