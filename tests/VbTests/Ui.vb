Namespace Kakuro.Tests
    ''' <summary>
    ''' Drives frmKakuro as a player would: its menu items, keys and the message boxes they open.
    ''' Settings live in \Windows\wnset9.sys (/Windows/wnset9.sys under MONO_IOMAP=all).
    ''' </summary>
    Public Module Ui
        Private Const Any As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static
        Public Const Settings As String = "/Windows/wnset9.sys"

        ''' <summary>A field, or a WithEvents control, which Visual Basic keeps as a property.</summary>
        Public Function GetField(ByVal o As Object, ByVal name As String) As Object
            Dim f As FieldInfo = o.GetType().GetField(name, Any)
            If f IsNot Nothing Then Return f.GetValue(o)
            Return o.GetType().GetProperty(name, Any).GetValue(o, Nothing)
        End Function

        Public Sub SetField(ByVal o As Object, ByVal name As String, ByVal value As Object)
            o.GetType().GetField(name, Any).SetValue(o, value)
        End Sub

        ''' <summary>Reads a member of a structure field, such as Kakuroa0839.a0780.</summary>
        Public Function Member(ByVal o As Object, ByVal field As String, ByVal name As String) As Object
            Return GetField(GetField(o, field), name)
        End Function

        Public Sub SetMember(ByVal o As Object, ByVal field As String, ByVal name As String, ByVal value As Object)
            ' Typed as ValueType: an Object variable would take a copy of the boxed structure.
            Dim boxed As ValueType = CType(GetField(o, field), ValueType)
            boxed.GetType().GetField(name, Any).SetValue(boxed, value)
            SetField(o, field, boxed)
        End Sub

        Public Function CallMethod(ByVal o As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
            Return o.GetType().GetMethod(name, Any).Invoke(o, args)
        End Function

        Public Function Item(ByVal form As Form, ByVal name As String) As MenuItem
            Return CType(GetField(form, name), MenuItem)
        End Function

        Public Sub Click(ByVal form As Form, ByVal name As String)
            Item(form, name).PerformClick()
        End Sub

        Public Sub Press(ByVal form As Form, ByVal key As Keys)
            CallMethod(form, "OnKeyDown", New KeyEventArgs(key))
        End Sub

        Public Sub Type(ByVal form As Form, ByVal c As Char)
            CallMethod(form, "OnKeyPress", New KeyPressEventArgs(c))
        End Sub

        ''' <summary>A first start: no settings file yet.</summary>
        Public Function FirstStart() As frmKakuro
            If File.Exists(Settings) Then File.Delete(Settings)
            Return Start()
        End Function

        Public Function Start() As frmKakuro
            Dim form As New frmKakuro()
            form.Show()
            Application.DoEvents()
            Return form
        End Function

        ''' <summary>Runs action; each modal box it opens is handed in turn to the next handler, which closes it.</summary>
        Public Function Dialogs(ByVal action As Action, ByVal ParamArray handlers() As Action(Of Form)) As List(Of String)
            Dim seen As New List(Of Form)
            Dim texts As New List(Of String)
            Dim timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not seen.Contains(f))
                                       If box Is Nothing Then Return
                                       seen.Add(box)
                                       texts.Add(Text(box))
                                       If seen.Count <= handlers.Length Then handlers(seen.Count - 1)(box) Else box.Close()
                                   End Sub
            timer.Start()
            Try
                action()
            Finally
                timer.Stop()
                timer.Dispose()
            End Try
            Assert.Equal(handlers.Length, seen.Count)
            Return texts
        End Function

        ''' <summary>The caption and every string field of a box (the message of a MsgBox is one).</summary>
        Public Function Text(ByVal c As Control) As String
            Dim parts As New List(Of String) From {c.Text}
            For Each f As FieldInfo In c.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
                If f.FieldType Is GetType(String) Then parts.Add(CStr(f.GetValue(c)))
            Next
            Return String.Join(vbLf, parts.Where(Function(p) p IsNot Nothing))
        End Function

        Public Sub Ok(ByVal box As Form)
            box.Close()
        End Sub

        ''' <summary>The settings record as the program keeps it in memory (a0567, member k = line k).</summary>
        Public Function Line(ByVal k As Integer) As String
            Return File.ReadAllLines(Settings)(k - 1)
        End Function

        ''' <summary>The first white cell of the board, column-major as the program scans it.</summary>
        Public Function FirstWhite(ByVal form As Form) As Point
            Dim blocks As Byte(,) = CType(GetField(form, "a0976"), Byte(,))
            For x As Integer = 1 To 9
                For y As Integer = 1 To 9
                    If blocks(x, y) = 0 Then Return New Point(x, y)
                Next
            Next
            Throw New InvalidOperationException("no white cell")
        End Function

        ''' <summary>Moves the cursor with the arrow keys from wherever it is to cell (x, y).</summary>
        Public Sub MoveTo(ByVal form As Form, ByVal x As Integer, ByVal y As Integer)
            For i As Integer = 1 To 8
                Press(form, Keys.Left)
                Press(form, Keys.Up)
            Next
            For i As Integer = 2 To x
                Press(form, Keys.Right)
            Next
            For i As Integer = 2 To y
                Press(form, Keys.Down)
            Next
        End Sub
    End Module

    ''' <summary>Closes every form a test opened.</summary>
    Public MustInherit Class FormTest
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                f.Dispose()
            Next
        End Sub
    End Class
End Namespace
