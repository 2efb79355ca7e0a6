''' <summary>
''' What the five builder test projects share (each compiles this file in): the product INI with
''' the project folders it names, a launch whose modal loop runs the test's work on the builder's
''' window once it is ready and then closes it, with dialogs answered OK or Yes, and the reflection
''' helpers the tests reach the forms' own members with.
''' </summary>
Public Module BuilderHarness

    Public ReadOnly Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>Sets values on the next dialog before its OK is pressed; a test sets it, the answer clears it.</summary>
    Public Answer As Action(Of Form)

    ''' <summary>Has the next file dialog take the file name given and press its Save or Open button.</summary>
    Public Sub AnswerFileDialog(name As String)
        Answer = Sub(d)
                     All(d).OfType(Of ComboBox)().Single(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = name
                     All(d).OfType(Of Button)().Single(Function(b) {"Save", "Open"}.Contains(b.Text)).PerformClick()
                 End Sub
    End Sub

    ''' <summary>Empties root and points the user's settings folder at root\config; gives the product INI's path there.</summary>
    Public Function FreshSettings(root As String, product As String) As String
        If Directory.Exists(root) Then Directory.Delete(root, True)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(root, "config"))
        Return New PBComm.cComm().iniPath(product)
    End Function

    ''' <summary>
    ''' Makes the project folders proj, sym and sif under root and writes the product INI at ini on
    ''' them: project Tests, the catalog code given, the catalog view off.
    ''' </summary>
    Public Sub WriteProductIni(ini As String, product As String, root As String, catalogCode As String)
        For Each name As String In {"proj", "sym", "sif", Path.GetDirectoryName(ini)}
            Directory.CreateDirectory(Path.Combine(root, name))
        Next
        File.WriteAllLines(ini, {"[" & product & "]", "Project Path=" & Path.Combine(root, "proj"), "Project Name=Tests", "3DSym Path=" & Path.Combine(root, "sym"),
                                 "SIF Path=" & Path.Combine(root, "sif"), "Catalog Code=" & catalogCode, "[Options]", "Catalog View=False"})
    End Sub

    ''' <summary>Whether Shown has marked the builder's window visible in its INI, as it does last.</summary>
    Public Function ShownInIni(ini As String) As Boolean
        Return New PBComm.cComm().INI_Read("Print", "MeVisible", ini, "") = "True"
    End Function

    ''' <summary>
    ''' Runs launch, which shows the builder modal, and in its loop waits until ready holds for the
    ''' builder's window (of type T); then work runs on it, clear resets the builder's changed flag
    ''' and the window closes. With keepOpen a window that work passed on is left as work left it.
    ''' Dialogs are answered all the while. A failure in work is thrown again once launch returns.
    ''' </summary>
    Public Sub RunBuilder(Of T As Form)(launch As Action, ready As Func(Of T, Boolean), work As Action(Of T), clear As Action, Optional keepOpen As Boolean = False)
        Dim failure As Exception = Nothing
        Using starter As New Timer With {.Interval = 50}, answerer As New Timer With {.Interval = 100}
            AddHandler answerer.Tick, Sub() AnswerDialogs(Of T)()
            AddHandler starter.Tick,
                Sub()
                    Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                    If f Is Nothing OrElse Not ready(f) Then Return
                    starter.Stop()
                    Try
                        work(f)
                        If keepOpen Then Return
                    Catch ex As Exception
                        failure = If(TypeOf ex Is TargetInvocationException, ex.InnerException, ex)
                    End Try
                    clear()
                    f.Close()
                End Sub
            starter.Start()
            answerer.Start()
            launch()
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    ''' <summary>
    ''' Checks that the Panel Type Print Preview open beside the builder shows the pages given, closes
    ''' it and waits up to ten seconds for the builder's timer to show the builder's window again.
    ''' </summary>
    Public Sub ClosePreview(builder As Form, pages As Integer)
        Dim preview As Form = Application.OpenForms.Cast(Of Form)().Single(Function(x) x.Text = "Panel Type Print Preview")
        Assert.Contains(pages & " page(s)", All(preview).OfType(Of ToolStrip)().Single().Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
        preview.Close()
        Dim deadline As Date = Date.Now.AddSeconds(10)
        Do Until builder.Visible OrElse Date.Now > deadline
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>Presses OK or Yes, whatever their case, on each dialog or message box open beside the builder, once Answer has set its values.</summary>
    Private Sub AnswerDialogs(Of T As Form)()
        For Each dialog As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If TypeOf dialog Is T OrElse Not dialog.Visible Then Continue For
            If Answer IsNot Nothing Then Answer(dialog)
            Answer = Nothing
            Dim ok = All(dialog).OfType(Of Button)().FirstOrDefault(Function(b) {"OK", "YES"}.Contains(b.Text.Replace("&", "").ToUpper()))
            If ok IsNot Nothing Then ok.PerformClick()
        Next
    End Sub

    ''' <summary>The controls on parent and all theirs.</summary>
    Public Function All(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(All(c)))
    End Function

    ''' <summary>Calls a method of target by its name, whatever its access.</summary>
    Public Function [Call](target As Object, name As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, Flags).Invoke(target, args)
    End Function

End Module
