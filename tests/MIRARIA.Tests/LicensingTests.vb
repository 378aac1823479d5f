Imports System.Reflection.Emit
Imports MIRARIA

''' <summary>What part 008 does without its hidden strings and constants.</summary>
Public Class LicensingTests

    ''' <summary>Reads the time from the SNTP server on this machine (chrony, started by .ci/run).</summary>
    <Fact>
    Public Sub QueryGivesTheTimeServersTime()
        ' Points the client at loopback, so the test needs the local SNTP server to be running.
        Dim client As New NtpClient("127.0.0.1")
        Dim serverTime As Date
        Dim asked As Date = Date.Now
        Dim answered As Boolean = False

        ' Query runs on a worker task, so a server that never answers cannot hang the test; the
        ' Wait gives up after 10 seconds.
        Dim query As Task = Task.Run(Sub() answered = client.Query(serverTime))
        Assert.True(query.Wait(10000), "no answer from the time server on 127.0.0.1")

        Assert.True(answered)
        ' The client is expected to convert the server time to local time.
        Assert.Equal(DateTimeKind.Local, serverTime.Kind)
        ' The window runs from 2 seconds before the request to 2 seconds after the answer. Both
        ' clocks are on the same machine, so any good reply falls inside it.
        Assert.InRange(serverTime, asked.AddSeconds(-2), Date.Now.AddSeconds(2))
    End Sub

    <Fact>
    Public Sub DelegateTypesAreMadeOncePerSignatureAndInvokersBindDynamicMethods()
        Dim cache As New DynamicTypeCache()
        Dim args As Type() = {GetType(Integer), GetType(Integer)}

        ' The cache is keyed by signature only. Here a second name with the same return and
        ' argument types gets the same type back, while a different signature gets a new one.
        Dim adder As Type = cache.GetDelegateType("Adder", GetType(Integer), args)
        Assert.True(adder.IsSubclassOf(GetType(MulticastDelegate)))
        Assert.Equal(GetType(Integer), adder.GetMethod("Invoke").ReturnType)
        Assert.Equal(args, Array.ConvertAll(adder.GetMethod("Invoke").GetParameters(), Function(p) p.ParameterType))
        Assert.Same(adder, cache.GetDelegateType("Other", GetType(Integer), args))
        Assert.NotSame(adder, cache.GetDelegateType("Texts", GetType(String), New Type() {GetType(String)}))

        'a method taking its target first, closed over the target when bound
        Dim dm As New DynamicMethod("AddTo", GetType(Integer), New Type() {GetType(Object), GetType(Integer), GetType(Integer)}, cache.RuntimeModule)
        Dim il As ILGenerator = dm.GetILGenerator()
        ' Loads arguments 1 and 2, skipping the target, so the body returns their sum.
        il.Emit(OpCodes.Ldarg_1)
        il.Emit(OpCodes.Ldarg_2)
        il.Emit(OpCodes.Add)
        il.Emit(OpCodes.Ret)

        Dim invoker As Object = cache.CreateInvoker(dm, adder)
        ' The invoker has a method named after the dynamic method. Given the target, it returns a
        ' delegate of the adder type closed over that target, so DynamicInvoke(2, 3) passes only
        ' the two integers and gets 5.
        Dim bound = CType(invoker.GetType().GetMethod("AddTo").Invoke(invoker, New Object() {"target"}), [Delegate])

        Assert.IsType(adder, bound)
        Assert.Equal(5, bound.DynamicInvoke(2, 3))
    End Sub

    ''' <summary>The results dialog as frmInfo2 hands its results over to it.</summary>
    <Fact>
    Public Sub ResultsShowSentInTheGreenBoxAndDetailsInTheRedOne()
        Using results As New frmDisplayResults()
            ' Both texts are set before Show, as frmInfo2 sets them before showing the dialog.
            results.SuccessText = "Send Photo To  Ticket 4, "
            results.FailureText = "Photos not sent:  Ticket 7 - not selected, "
            results.Show()

            ' Find with True searches nested containers. Each box is then told apart by its
            ' ForeColor, not by its position.
            Dim boxes = results.Controls.Find("SuccessTextBox", True).Concat(results.Controls.Find("FailureTextBox", True)).Cast(Of TextBox)()
            Assert.Equal(results.SuccessText, boxes.Single(Function(b) b.ForeColor = Color.Green).Text)
            Assert.Equal(results.FailureText, boxes.Single(Function(b) b.ForeColor = Color.Red).Text)
        End Using
    End Sub

End Class
