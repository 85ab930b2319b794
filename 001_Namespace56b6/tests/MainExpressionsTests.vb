''' <summary>
''' Tests that the compiled VB expression root of a workflow recognises its six expressions and
''' evaluates them. Match asks the shared root whether an expression text, result type and reference
''' flag fit a list of location references, and gets back whether it matched and which id. The tests
''' then check how the root maps expressions to ids, what it rejects, what InvokeExpression returns
''' against a location array, and what its expression trees return. Invoking happens only after
''' every expression has been matched against the same layout.
''' </summary>
Public Class MainExpressionsTests
    ' The layout that the workflow's expressions run on: the card's argument, then the three variables.
    Private Shared ReadOnly Layout As LocationReference() = {
        New DelegateInArgument(Of Object) With {.Name = "WSSessionData"},
        New Variable(Of String) With {.Name = "username"},
        New Variable(Of SecureString) With {.Name = "password"},
        New Variable(Of DataTable) With {.Name = "dt_ExtractWI"}}

    ' The same layout with an outer variable ahead of the four, as the workflow's scopes may have.
    Private Shared ReadOnly WithOuterVariable As LocationReference() =
        New LocationReference() {New Variable(Of Integer) With {.Name = "outer"}}.Concat(Layout).ToArray()

    ' The six expressions as the workflow asks for them, in the order of their ids.
    Private Shared ReadOnly Expressions As (Text As String, Type As Type, IsReference As Boolean)() = {
        ("new System.Net.NetworkCredential("""", ""<password>"").SecurePassword", GetType(SecureString), False),
        ("New System.Data.DataTable", GetType(DataTable), False),
        ("username", GetType(String), False),
        ("password", GetType(SecureString), False),
        ("dt_ExtractWI", GetType(DataTable), True),
        ("dt_ExtractWI.RowCount", GetType(Object), False)}

    ''' <summary>
    ''' Built over an empty Sequence, and xUnit makes a new test class instance for each test, so no
    ''' root is shared between tests.
    ''' </summary>
    Private ReadOnly root As New Main_Expressions(New Sequence())

    ''' <summary>
    ''' The id comes back through the ByRef argument, so the result pairs it with the flag, for
    ''' example (True, 2) for "username".
    ''' </summary>
    Private Function Match(expression As (Text As String, Type As Type, IsReference As Boolean), references As IList(Of LocationReference)) As (Boolean, Integer)
        Dim id As Integer
        Dim matched = root.CanExecuteExpression(expression.Type, expression.Text, expression.IsReference, references, id)
        Return (matched, id)
    End Function

    Private Shared Function WithReference(index As Integer, reference As LocationReference) As LocationReference()
        ' ToArray gives a copy, so replacing one slot never changes the shared Layout.
        Dim references = Layout.ToArray()
        references(index) = reference
        Return references
    End Function

    <Fact>
    Public Sub CanExecuteExpression_MapsTheSixExpressionsToIds0To5()
        For id = 0 To 5
            Assert.Equal((True, id), Match(Expressions(id), Layout))
            ' The outer variable shifts the four references to indices 1 to 4, yet the same ids
            ' are expected.
            Assert.Equal((True, id), Match(Expressions(id), WithOuterVariable))
        Next
        Assert.Equal("VB", root.GetLanguage())
        ' Id 0 is built only from literals, so it needs no locations.
        Assert.Empty(root.GetRequiredLocations(0))
    End Sub

    <Fact>
    Public Sub CanExecuteExpression_RejectsWhatDoesNotMatch()
        Dim username = Expressions(2)
        ' In order, this rejects a trailing space, a wrong result type, a wrong reference flag, a
        ' missing dt_ExtractWI, a renamed username, a dt_ExtractWI of type Object, and a
        ' WSSessionData of type String.
        Dim rejected = {
            Match(("username ", GetType(String), False), Layout),
            Match(("username", GetType(Object), False), Layout),
            Match(("username", GetType(String), True), Layout),
            Match(Expressions(5), Layout.Take(3).ToArray()),
            Match(username, WithReference(1, New Variable(Of String) With {.Name = "user"})),
            Match(username, WithReference(3, New Variable(Of Object) With {.Name = "dt_ExtractWI"})),
            Match(Expressions(4), WithReference(0, New DelegateInArgument(Of String) With {.Name = "WSSessionData"}))}
        Assert.All(rejected, Sub(result) Assert.Equal((False, -1), result))

        Dim id As Integer
        ' This overload takes no result type, and it still reports no match with an id of -1.
        Assert.False(root.CanExecuteExpression(username.Text, False, Layout, id))
        Assert.Equal(-1, id)
    End Sub

    <Fact>
    Public Sub InvokeExpression_ReturnsEachValue()
        Dim password = New NetworkCredential("", "secret").SecurePassword
        ' A location for each reference of WithOuterVariable.
        Dim locations As Location() = {
            New Location(Of Integer) With {.Value = 7},
            New Location(Of Object),
            New Location(Of String) With {.Value = "robot"},
            New Location(Of SecureString) With {.Value = password},
            New Location(Of DataTable) With {.Value = New DataTable()}}
        ' The runtime asks for each expression before it invokes it.
        For Each expression In Expressions
            ' The results are discarded, so the locations above follow WithOuterVariable's
            ' five-slot order.
            Match(expression, WithOuterVariable)
        Next

        Assert.Equal("<password>", New NetworkCredential("", CType(root.InvokeExpression(0, locations), SecureString)).Password)
        Dim newTable = CType(root.InvokeExpression(1, locations), DataTable)
        Assert.Equal((0, 0), (newTable.Columns.Count, newTable.Rows.Count))
        Assert.Equal(Of Object)("robot", root.InvokeExpression(2, locations))
        Assert.Same(password, root.InvokeExpression(3, locations))

        Dim extracted As New DataTable()
        extracted.Columns.Add("WIID")
        extracted.Rows.Add("1")
        extracted.Rows.Add("2")
        ' Id 4 is the reference expression, and setting the Value of the Location it returns
        ' writes into slot 4, the fifth slot, which dt_ExtractWI occupies after the shift.
        CType(root.InvokeExpression(4, locations), Location).Value = extracted
        Assert.Same(extracted, locations(4).Value)
        ' With the two rows added above, the table in slot 4 gives 2.
        Assert.Equal(Of Object)(2, root.InvokeExpression(5, locations))

        ' Id 6 lies past the six known ids, so both invoke overloads return Nothing.
        Assert.Null(root.InvokeExpression(6, locations))
        Assert.Null(root.InvokeExpression(6, WithOuterVariable, Nothing))
    End Sub

    <Fact>
    Public Sub GetExpressionTreeForExpression_MirrorsTheDirectCalls()
        For id = 0 To 5
            Assert.NotNull(root.GetExpressionTreeForExpression(id, Layout))
        Next
        ' Compile gives a delegate with no parameters, so DynamicInvoke needs no locations, just
        ' as id 0 needed none.
        Dim password = CType(root.GetExpressionTreeForExpression(0, Layout), LambdaExpression).Compile().DynamicInvoke()
        Assert.Equal("<password>", New NetworkCredential("", CType(password, SecureString)).Password)
        Dim newTable = CType(CType(root.GetExpressionTreeForExpression(1, Layout), LambdaExpression).Compile().DynamicInvoke(), DataTable)
        Assert.Equal((0, 0), (newTable.Columns.Count, newTable.Rows.Count))
        Assert.Null(root.GetExpressionTreeForExpression(6, Layout))
    End Sub
End Class
