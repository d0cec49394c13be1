Imports System.Reflection

''' <summary>
''' Drives a form as a user would: keys sent through a control's own key handling, clicks and cell
''' edits through the grid, and the message boxes read and answered by a timer that ticks inside the
''' box's modal loop.
''' </summary>
Friend Module FormDriver

    Private ReadOnly MessageBoxForm As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.MessageBox+MessageBoxForm")

    Function Shown(Of T As {Form, New})() As T
        Dim form As New T()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Sub Press(ByVal control As Control, ByVal key As Keys)
        Dim message As Message = Message.Create(control.Handle, &H100, New IntPtr(key), IntPtr.Zero)
        GetType(Control).GetMethod("ProcessKeyMessage", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {message})
    End Sub

    ''' <summary>A choice made in the combo's list, as a mouse click commits it.</summary>
    Sub Choose(ByVal combo As ComboBox, ByVal item As String)
        combo.SelectedItem = item
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(combo, {EventArgs.Empty})
    End Sub

    Sub TypeInto(ByVal grid As DataGridView, ByVal row As Integer, ByVal column As Integer, ByVal text As String)
        grid.CurrentCell = grid.Rows(row).Cells(column)
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
    End Sub

    Function Column(ByVal grid As DataGridView, ByVal index As Integer) As String()
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(index).FormattedValue)).ToArray()
    End Function

    Sub ClickIn(ByVal grid As DataGridView)
        GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

    ''' <summary>Selects a row of the grid and presses Delete, answering the question it asks.</summary>
    Function DeleteRow(ByVal grid As DataGridView, ByVal row As Integer, ByVal delete As ToolStripItem, ByVal answer As String) As List(Of String)
        grid.CurrentCell = grid.Rows(row).Cells(0)
        Return Answering(answer, Sub() delete.PerformClick())
    End Function

    ''' <summary>
    ''' Runs the action, answering each message box it shows with the button named, after onShown;
    ''' a box without that button is closed.
    ''' Returns each box as "caption: text".
    ''' </summary>
    Function Answering(ByVal button As String, ByVal action As Action, Optional ByVal onShown As Action = Nothing) As List(Of String)
        Dim boxes As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim text As FieldInfo = MessageBoxForm.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType() Is MessageBoxForm AndAlso answered.Add(f)).ToArray()
                        boxes.Add(box.Text & ": " & CStr(text.GetValue(box)))
                        If onShown IsNot Nothing Then onShown()
                        Dim answer As Button = box.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = button)
                        If answer Is Nothing Then box.Close() Else answer.PerformClick()
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return boxes
    End Function

End Module

''' <summary>A test of one form, shown on a fresh copy of the database.</summary>
Public MustInherit Class FormTests(Of T As {Form, New})
    Implements IDisposable

    Protected ReadOnly file As String = FreshCopy()
    Protected ReadOnly form As T = Shown(Of T)()

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

End Class
