Public Module TestHelpers
    ''' <summary>
    ''' Runs Action on the first open form of type T once it shows, from inside its modal loop.
    ''' </summary>
    Public Sub WhenShown(Of T As Form)(Action As Action(Of T), Optional TypeName As String = Nothing)
        Dim tmrWait As New Timer With {.Interval = 50}
        AddHandler tmrWait.Tick,
            Sub()
                Dim frm As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) TypeName Is Nothing OrElse f.GetType().Name = TypeName)
                If frm Is Nothing OrElse Not frm.Visible Then Exit Sub
                tmrWait.Stop()
                Action(frm)
            End Sub
        tmrWait.Start()
    End Sub

    ''' <summary>
    ''' Clicks the button as a user does after editing: focus leaving the edited controls validates
    ''' them, which writes their values to the bound record.
    ''' </summary>
    Public Sub ClickAfterEdit(Button As Button)
        Button.FindForm().ValidateChildren()
        Button.PerformClick()
    End Sub

    Public Sub Pump()
        For i As Integer = 1 To 5
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' The open window of type T, the newest where there are several.
    ''' </summary>
    Public Function OpenForm(Of T As Form)() As T
        Pump()
        Return Application.OpenForms.OfType(Of T)().LastOrDefault()
    End Function

    ''' <summary>
    ''' Double-clicks a row of the grid, as the user would.
    ''' </summary>
    Public Sub DoubleClickRow(Grid As DataGridView, RowIndex As Integer)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(Grid, {New DataGridViewCellEventArgs(1, RowIndex)})
    End Sub

    ''' <summary>
    ''' Saves a new record with the given column values (name, value, name, value...); its key comes back.
    ''' </summary>
    Public Function SaveNew(Of T)(Record As bizObject(Of T), ParamArray NamesAndValues() As Object) As Long
        Record.CreateNew()
        For i As Integer = 0 To NamesAndValues.Length - 1 Step 2
            Record.PrimaryTableObject.Rows(0)(CStr(NamesAndValues(i))) = NamesAndValues(i + 1)
        Next
        Record.Save()
        Return Record.PrimaryKeyValue
    End Function

    Public Function Unique(Prefix As String) As String
        Return Prefix & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function
End Module

''' <summary>
''' Closes the next message box when it shows, keeping its text (Mono's MessageBoxForm holds it).
''' </summary>
Public Class MessageCatcher
    Public Text As String

    Public Sub New()
        WhenShown(Of Form)(
            Sub(frmMessage)
                Text = CStr(frmMessage.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frmMessage))
                frmMessage.Close()
            End Sub, "MessageBoxForm")
    End Sub
End Class

''' <summary>
''' A test that works in the running program: it starts with no window open but the main one.
''' </summary>
Public MustInherit Class ProgramTest
    Protected ReadOnly Main As frmMain

    Protected Sub New(Program As ProgramFixture)
        Main = Program.Main
        For Each frm As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot Main).ToList()
            frm.Close()
        Next
        Pump()
    End Sub

    Protected Shared Function KeysOf(Grid As DataGridView, KeyName As String) As Long()
        Return Grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CLng(r.Cells(KeyName).Value)).ToArray()
    End Function

    Protected Shared Function RowOf(Grid As DataGridView, KeyName As String, Key As Long) As Integer
        Return Grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CLng(r.Cells(KeyName).Value) = Key).Index
    End Function
End Class
