Imports System.Reflection
Imports Hindi_English_Typing_Tool

' Drives the program's windows as a user would, under Xvfb.
Module UI
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    Private Function Field(ByVal target As Object, ByVal type As Type, ByVal name As String) As Object
        Return type.GetField(name, Hidden).GetValue(target)
    End Function

    ' Pumps the message loop for up to the given time, or until done.
    Sub Wait(ByVal seconds As Double, Optional ByVal done As Func(Of Boolean) = Nothing)
        Dim deadline = Now.AddSeconds(seconds)
        While Now < deadline AndAlso (done Is Nothing OrElse Not done())
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ' Writes the program's files beside it; Nothing deletes one.
    Sub SetFiles(ByVal licenceDate As String, ByVal licence As String)
        For Each file In {({"LicenceDate.dat", licenceDate}), ({"license.lic", licence})}
            Dim path = IO.Path.Combine(Application.StartupPath, file(0))
            If file(1) Is Nothing Then IO.File.Delete(path) Else IO.File.WriteAllText(path, file(1))
        Next
    End Sub

    ' The main window as the program starts it, once its licence check has ended.
    Function StartMain() As Form1
        Dim main As New Form1()
        main.Show()
        Wait(10, Function() main.btn_start.Enabled)
        Return main
    End Function

    ' Presses a key in the typing box as the keyboard does: the key goes down, then a letter, Space
    ' or Backspace comes as the character that it types. Returns whether the box's text stayed.
    Function Press(ByVal main As Form1, ByVal key As Keys) As Boolean
        Dim box = main.rich_txtbox, before = box.Text
        Dim send = Sub(msg As Integer) box.GetType().GetMethod("WndProc", Hidden).Invoke(box, {Message.Create(box.Handle, msg, New IntPtr(key), IntPtr.Zero)})
        send(&H100) ' WM_KEYDOWN
        If key = Keys.Back OrElse key = Keys.Space OrElse key >= Keys.A AndAlso key <= Keys.Z Then send(&H102) ' WM_CHAR
        Return box.Text = before
    End Function

    ' Runs action and answers each dialog that it opens: a message box with its first button, a
    ' file dialog with fileName, a font dialog with OK, the Activation dialog by closing it. Returns
    ' them in turn: a message box as "caption|message", a font dialog as the font it gave, any other
    ' by its title.
    Function Answering(ByVal action As Action, Optional ByVal fileName As String = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                For Each dialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible AndAlso answered.Add(f)).ToArray()
                    Dim answer As Action = AddressOf dialog.Close
                    seen.Add(dialog.Text)
                    If dialog.GetType().Name = "MessageBoxForm" Then
                        seen(seen.Count - 1) &= "|" & Field(dialog, dialog.GetType(), "msgbox_text")
                        answer = AddressOf CType(Field(dialog, dialog.GetType(), "buttons"), Button())(0).PerformClick
                    ElseIf dialog.GetType().Name = "DialogForm" Then
                        Dim owner = Field(dialog, GetType(CommonDialog).GetNestedType("DialogForm", Hidden), "owner")
                        If TypeOf owner Is FileDialog Then
                            CType(Field(owner, GetType(FileDialog), "fileNameComboBox"), ComboBox).Text = fileName
                            answer = AddressOf CType(Field(owner, GetType(FileDialog), "openSaveButton"), Button).PerformClick
                        Else
                            seen(seen.Count - 1) = CType(owner, FontDialog).Font.ToString()
                            answer = AddressOf CType(Field(owner, GetType(FontDialog), "okButton"), Button).PerformClick
                        End If
                    End If
                    ' Answered from the message loop, so that a dialog that this answer opens is answered too.
                    dialog.BeginInvoke(answer)
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return seen
    End Function
End Module
