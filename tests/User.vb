' Shared by the Visual Basic test projects: drives a program's forms as a user would. It lets their
' timers run, answers the message boxes and file dialogs they open, and reads what they keep.
Imports System.IO
Imports System.Reflection

Public Module User
    ''' <summary>Lets the forms run (timers tick, windows paint) for ms milliseconds.</summary>
    Public Sub Wait(ms As Integer)
        Dim until = Date.Now.AddMilliseconds(ms)
        Do While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Runs act. Each message box it opens is read and closed, each file dialog gets
    ''' fileName typed in and accepted. Returns the message boxes' texts.</summary>
    Public Function Answer(act As Action, Optional fileName As String = Nothing) As List(Of String)
        Dim said As New List(Of String)
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick,
            Sub()
                For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                    Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    Dim name = All(f).OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                    If text IsNot Nothing Then
                        said.Add(CStr(text.GetValue(f)))
                        f.Close()
                    ElseIf name IsNot Nothing Then
                        name.Text = fileName
                        All(f).OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
                    End If
                Next
            End Sub
        tm.Start()
        act()
        Wait(200)
        tm.Stop()
        Return said
    End Function

    ''' <summary>The control and every control inside it.</summary>
    Public Function All(c As Control) As IEnumerable(Of Control)
        Return {c}.Concat(c.Controls.Cast(Of Control)().SelectMany(AddressOf All))
    End Function

    ''' <summary>Raises a control's event as the input would, e.g. Raise(box, "OnKeyDown", args).</summary>
    Public Sub Raise(c As Control, method As String, args As EventArgs)
        c.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {args})
    End Sub

    ''' <summary>The value of a field that the form keeps to itself.</summary>
    Public Function Field(f As Form, name As String) As Object
        Return f.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    ''' <summary>A new, not yet existing path in the temp folder.</summary>
    Public Function TempPath(ext As String) As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ext)
    End Function
End Module
