Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms

' Runs the program's code on a thread of its own, answering each message box or other modal
' window it shows and recording its text (a window's title), as the user at the screen would.
Public Module Ui

    Public Function Answering(answer As DialogResult, action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim failure As Exception = Nothing
        Dim body As ThreadStart =
            Sub()
                Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler timer.Tick,
                    Sub()
                        For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso f.Visible).ToList()
                            Dim message As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                            texts.Add(If(message Is Nothing, box.Text, CStr(message.GetValue(box))))
                            box.DialogResult = answer
                        Next
                    End Sub
                timer.Start()
                Try
                    action()
                Catch ex As Exception
                    failure = ex
                Finally
                    timer.Dispose()
                End Try
            End Sub
        Dim thread As New Thread(body)
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then Throw New TargetInvocationException(failure.Message, failure)
        Return texts
    End Function

    ' Creates the main window as the program's start does (its default instance) with the given
    ' command line, shows it and hands it on; the window is closed afterwards.
    Public Function WithMainWindow(answer As DialogResult, action As Action(Of Form46), ParamArray commandLine() As String) As List(Of String)
        Return Answering(answer,
            Sub()
                GetType(ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(Global.SOLTEDOR.My.MyProject.Application, New ObjectModel.ReadOnlyCollection(Of String)(commandLine))
                Dim form As Form46 = Global.SOLTEDOR.My.MyProject.Forms.Form46
                Try
                    form.Show()
                    Application.DoEvents()
                    action(form)
                Finally
                    form.Close()
                    Global.SOLTEDOR.My.MyProject.Forms.Form46 = Nothing
                    Application.DoEvents()
                End Try
            End Sub)
    End Function

    ' Sets the board stand-in's variables ("NAME=value") for the action and clears them afterwards;
    ' the stand-in reads them at its next device count.
    Public Sub WithBoard(action As Action, ParamArray vars() As String)
        For Each v As String In vars : Environment.SetEnvironmentVariable(v.Split("="c)(0), v.Split("="c)(1)) : Next
        Try
            action()
        Finally
            For Each v As String In vars : Environment.SetEnvironmentVariable(v.Split("="c)(0), Nothing) : Next
        End Try
    End Sub

    ' Types into an entry box and presses Enter, as the user does.
    Public Sub TypeIn(form As Form46, box As TextBox, text As String)
        box.Text = text
        Run(form, box.Name & "_KeyDown", box, New KeyEventArgs(Keys.Enter))
    End Sub

    ' What the board stand-in holds in a register, read through a SOLTEDOR of its own.
    Public Function Held(reg As Byte) As Byte
        Dim board As New SOLTEDOR
        board.readRegs(0, 11)
        Return board(reg)
    End Function

    ' Writes a register of the board stand-in behind the window's back.
    Public Sub Hold(reg As Byte, value As Byte)
        Dim board As New SOLTEDOR With {.AutoWrite = True}
        board(reg) = value
    End Sub

    ' Calls a handler or other private member of the form by name.
    Public Function Run(target As Object, name As String, ParamArray args() As Object) As Object
        Dim method As MethodInfo = target.GetType().GetMethods(BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).First(Function(m) m.Name = name AndAlso m.GetParameters().Length >= args.Length)
        Dim all(method.GetParameters().Length - 1) As Object
        For i As Integer = 0 To all.Length - 1
            all(i) = If(i < args.Length, args(i), Type.Missing)
        Next
        Return method.Invoke(target, all)
    End Function

End Module
