''' <summary>
''' Drives Form1 as a user would: through its controls and its menu, and by answering the modal
''' input box and message box that the menu opens.
''' </summary>
Friend Module Driver

    Function Box(ByVal form As Form1) As TextBox
        Return CType(form.Controls("TextBox1"), TextBox)
    End Function

    Function Chapters(ByVal form As Form1) As ComboBox
        Return CType(form.Controls("ComboBox1"), ComboBox)
    End Function

    Function Menu(ByVal form As Form1, ByVal text As String) As MenuItem
        Return form.Menu.MenuItems.Cast(Of MenuItem)().Single(Function(item) item.Text = text)
    End Function

    ''' <summary>
    ''' Runs Form1.Main, calls act on the window once the message loop is running, and returns
    ''' when Main returns.
    ''' </summary>
    Sub RunMain(ByVal act As Action(Of Form1))
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   act(Application.OpenForms.OfType(Of Form1)().Single())
                               End Sub
        timer.Start()
        Form1.Main()
        timer.Dispose()
    End Sub

    ''' <summary>
    ''' Clicks the menu 検索, types answer into the input box and presses OK. Returns the title and
    ''' text of each message box that showed, after pressing its OK.
    ''' </summary>
    Function Search(ByVal form As Form1, ByVal answer As String) As List(Of String)
        Dim messages As New List(Of String)
        Dim done As Boolean = False
        ' The click is posted, not made from a tick: a tick does not run again while its own
        ' handler is inside the modal loop of a dialog.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each dialog As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If TypeOf dialog Is Form1 Then Continue For
                                       Dim entry As TextBox = dialog.Controls.OfType(Of TextBox)().FirstOrDefault()
                                       If entry Is Nothing Then
                                           messages.Add(dialog.Text & ":" & MessageText(dialog))
                                       Else
                                           entry.Text = answer
                                       End If
                                       CType(dialog.AcceptButton, Button).PerformClick()
                                   Next
                               End Sub
        timer.Start()
        form.BeginInvoke(Sub()
                             Menu(form, "検索").PerformClick()
                             done = True
                         End Sub)
        Do Until done
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        timer.Dispose()
        Return messages
    End Function

    ' Mono's message box draws its text itself, so no Label holds it: it is read from the string
    ' fields of the box's own class.
    Private Function MessageText(ByVal dialog As Form) As String
        Dim fields = dialog.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.DeclaredOnly)
        Return String.Concat(fields.Where(Function(field) field.FieldType Is GetType(String)).Select(Function(field) field.GetValue(dialog)))
    End Function

End Module
