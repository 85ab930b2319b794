' Compiled implementation of a workflow's Visual Basic expressions. Each expression's text is
' matched to a fixed id, and its value, its writable location or its expression tree is then
' produced from strongly typed properties over the workflow's variables. Main_Expressions is the
' entry point the workflow runtime calls through ICompiledExpressionRoot. CanExecuteExpression
' picks an id and, through the Validate chain, checks that the last four location references are
' WSSessionData, username, password and dt_ExtractWI with the expected types. InvokeExpression and
' GetExpressionTreeForExpression then dispatch on that id to a nested data context: read-only for
' ids 0, 1, 2, 3 and 5, and read-write for id 4. The nested contexts form two parallel four-level
' inheritance chains, and Validate must run before a context is built with offset computation,
' since Validate sets the shared expected count that the constructor subtracts.
Imports System.Linq.Expressions
Imports System.Activities
Imports System.Activities.Expressions
Imports System.Activities.Statements
Imports System.Activities.Validation
Imports System.Activities.XamlIntegration
Imports Microsoft.VisualBasic.Activities
Imports System.Net
Imports Security = System.Security

Namespace Namespace_56b6

''' <summary>
''' Holds the workflow root and a lazily fetched data-context-activities object, and each public
''' member dispatches on the expression id chosen by CanExecuteExpression. The ids 0 to 5 must stay
''' in step across CanExecuteExpression, both InvokeExpression overloads and
''' GetExpressionTreeForExpression, because each of them fixes which context class and which
''' ValueType___ExprN or __ExprNGetTree member serves a given id.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
Public Class Main_Expressions
    Implements ICompiledExpressionRoot
    
    ''' <summary>
    ''' Requires a non-null root activity, which is later passed to every cache lookup and
    ''' GetLocation call. A null root fails here, at construction, rather than at the first
    ''' expression evaluation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
    Public Sub New(ByVal rootActivity As Activity)
        If (rootActivity Is Nothing) Then
            Throw New ArgumentNullException("rootActivity")
        End If
        Me.rootActivity = rootActivity
    End Sub
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Public Function GetLanguage() As String Implements ICompiledExpressionRoot.GetLanguage
        ' This language tag tells the runtime that the expression texts matched in
        ' CanExecuteExpression are Visual Basic.
        Return "VB"
    End Function
    
    ''' <summary>
    ''' Evaluates an expression id against a live activity context, reusing data contexts cached per
    ''' activity context instead of building a new one on each call. Ids 0 to 3 and 5 return a
    ''' value, id 4 returns a location object the caller can read or write, and any other id returns
    ''' Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Public Function InvokeExpression(ByVal expressionId As Integer, ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext) As Object Implements ICompiledExpressionRoot.InvokeExpression
        ' Fetched once per instance and kept in the field, so later calls for any id reuse it.
        ' Both level 0 classes define this helper identically, each forwarding to the same base
        ' CompiledDataContext method.
        If (Me.dataContextActivities Is Nothing) Then
            Me.dataContextActivities = Main_Expressions_TypedDataContext0_ForReadOnly.GetDataContextActivitiesHelper(Me.rootActivity, Me.forImplementation)
        End If
        If (expressionId = 0) Then
            ' Asks the base class for the cached data contexts tied to this activity context,
            ' requested with a count of 2. Slot 0 holds the read-only context used by ids 0 to 3
            ' and 5, and slot 1 holds the read-write context used by id 4. Every branch repeats
            ' this count and slot layout, so a change to either must be made in all of them.
            Dim ExpressionCompiledDataContextCache() As CompiledDataContext = Main_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 2)
            If (ExpressionCompiledDataContextCache(0) Is Nothing) Then
                ' The first use within this activity context builds the read-only context with
                ' offset computation on. Its constructor subtracts the expected count that an
                ' earlier Validate call recorded, so this step relies on CanExecuteExpression
                ' having already run Validate for this class.
                ExpressionCompiledDataContextCache(0) = New Main_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true)
            End If
            ' Id 0 yields the SecurePassword of a new NetworkCredential built from two literal
            ' strings, and it reads no workflow variable.
            Return CType(ExpressionCompiledDataContextCache(0),Main_Expressions_TypedDataContext3_ForReadOnly).ValueType___Expr0Get
        Else
            If (expressionId = 1) Then
                Dim ExpressionCompiledDataContextCache() As CompiledDataContext = Main_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 2)
                If (ExpressionCompiledDataContextCache(0) Is Nothing) Then
                    ExpressionCompiledDataContextCache(0) = New Main_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true)
                End If
                ' Id 1 yields a new empty DataTable on each call, even though the context that
                ' produces it is cached.
                Return CType(ExpressionCompiledDataContextCache(0),Main_Expressions_TypedDataContext3_ForReadOnly).ValueType___Expr1Get
            Else
                If (expressionId = 2) Then
                    Dim ExpressionCompiledDataContextCache() As CompiledDataContext = Main_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 2)
                    If (ExpressionCompiledDataContextCache(0) Is Nothing) Then
                        ExpressionCompiledDataContextCache(0) = New Main_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true)
                    End If
                    ' Id 2 reads the username variable through the cached context, at index 1 plus
                    ' the computed offset.
                    Return CType(ExpressionCompiledDataContextCache(0),Main_Expressions_TypedDataContext3_ForReadOnly).ValueType___Expr2Get
                Else
                    If (expressionId = 3) Then
                        Dim ExpressionCompiledDataContextCache() As CompiledDataContext = Main_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 2)
                        If (ExpressionCompiledDataContextCache(0) Is Nothing) Then
                            ExpressionCompiledDataContextCache(0) = New Main_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true)
                        End If
                        ' Id 3 reads the password variable as a SecureString, at index 2 plus the
                        ' offset.
                        Return CType(ExpressionCompiledDataContextCache(0),Main_Expressions_TypedDataContext3_ForReadOnly).ValueType___Expr3Get
                    Else
                        If (expressionId = 4) Then
                            ' Id 4 is the only reference expression, so it uses the read-write
                            ' class and slot 1 of the same cache array. Reusing slot 0 would hand
                            ' back the read-only type, and the cast to
                            ' Main_Expressions_TypedDataContext3 below would throw.
                            Dim ExpressionCompiledDataContextCache() As CompiledDataContext = Main_Expressions_TypedDataContext3.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 2)
                            If (ExpressionCompiledDataContextCache(1) Is Nothing) Then
                                ExpressionCompiledDataContextCache(1) = New Main_Expressions_TypedDataContext3(locations, activityContext, true)
                            End If
                            Dim expressionDataContext As Main_Expressions_TypedDataContext3 = CType(ExpressionCompiledDataContextCache(1),Main_Expressions_TypedDataContext3)
                            ' Wraps the getter and setter delegates into a Location of DataTable.
                            ' An activity that assigns to dt_ExtractWI therefore writes through
                            ' ValueType___Expr4Set into the variable at index 3 plus the offset.
                            ' The id, the root activity and the activity context are passed along
                            ' with the two delegates.
                            Return expressionDataContext.GetLocation(Of System.Data.DataTable)(AddressOf expressionDataContext.ValueType___Expr4Get, AddressOf expressionDataContext.ValueType___Expr4Set, expressionId, Me.rootActivity, activityContext)
                        Else
                            If (expressionId = 5) Then
                                Dim ExpressionCompiledDataContextCache() As CompiledDataContext = Main_Expressions_TypedDataContext3_ForReadOnly.GetCompiledDataContextCacheHelper(dataContextActivities, activityContext, Me.rootActivity, Me.forImplementation, 2)
                                If (ExpressionCompiledDataContextCache(0) Is Nothing) Then
                                    ExpressionCompiledDataContextCache(0) = New Main_Expressions_TypedDataContext3_ForReadOnly(locations, activityContext, true)
                                End If
                                ' Id 5 returns DataTableExtensions.RowCount of dt_ExtractWI, boxed
                                ' as Object to match the Object type that CanExecuteExpression
                                ' accepts for this text.
                                Return CType(ExpressionCompiledDataContextCache(0),Main_Expressions_TypedDataContext3_ForReadOnly).ValueType___Expr5Get
                            Else
                                ' An unknown id falls through every branch and yields Nothing
                                ' instead of throwing.
                                Return Nothing
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Function
    
    ''' <summary>
    ''' Evaluates against an already-resolved list of Location objects instead of an activity
    ''' context. Nothing is cached in this overload: each call builds a fresh context whose offset
    ''' is again locations.Count minus the expected count recorded by Validate, so Validate must
    ''' have run for the class used.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Public Function InvokeExpression(ByVal expressionId As Integer, ByVal locations As IList(Of Location)) As Object Implements ICompiledExpressionRoot.InvokeExpression
        If (expressionId = 0) Then
            ' Worked example: with six locations and an expected count of 4, the offset is 2, so
            ' username is read at index 3, password at index 4 and dt_ExtractWI at index 5.
            Dim expressionDataContext As Main_Expressions_TypedDataContext3_ForReadOnly = New Main_Expressions_TypedDataContext3_ForReadOnly(locations, true)
            Return expressionDataContext.ValueType___Expr0Get
        Else
            If (expressionId = 1) Then
                Dim expressionDataContext As Main_Expressions_TypedDataContext3_ForReadOnly = New Main_Expressions_TypedDataContext3_ForReadOnly(locations, true)
                Return expressionDataContext.ValueType___Expr1Get
            Else
                If (expressionId = 2) Then
                    Dim expressionDataContext As Main_Expressions_TypedDataContext3_ForReadOnly = New Main_Expressions_TypedDataContext3_ForReadOnly(locations, true)
                    Return expressionDataContext.ValueType___Expr2Get
                Else
                    If (expressionId = 3) Then
                        Dim expressionDataContext As Main_Expressions_TypedDataContext3_ForReadOnly = New Main_Expressions_TypedDataContext3_ForReadOnly(locations, true)
                        Return expressionDataContext.ValueType___Expr3Get
                    Else
                        If (expressionId = 4) Then
                            Dim expressionDataContext As Main_Expressions_TypedDataContext3 = New Main_Expressions_TypedDataContext3(locations, true)
                            ' Without an activity context only the two delegates are passed, but
                            ' the returned Location still writes back through
                            ' ValueType___Expr4Set.
                            Return expressionDataContext.GetLocation(Of System.Data.DataTable)(AddressOf expressionDataContext.ValueType___Expr4Get, AddressOf expressionDataContext.ValueType___Expr4Set)
                        Else
                            If (expressionId = 5) Then
                                Dim expressionDataContext As Main_Expressions_TypedDataContext3_ForReadOnly = New Main_Expressions_TypedDataContext3_ForReadOnly(locations, true)
                                Return expressionDataContext.ValueType___Expr5Get
                            Else
                                ' As in the other overload, any id outside 0 to 5 yields Nothing.
                                Return Nothing
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Function
    
    ''' <summary>
    ''' Decides whether an expression can be served here by checking, in this order, whether it is a
    ''' reference, its exact result type, its exact text and the layout of its location references.
    ''' On a match it sets expressionId to a value from 0 to 5, which the Invoke and tree methods
    ''' then use, so the ids must stay the same across all of these methods.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Public Function CanExecuteExpression(ByVal type As System.Type, ByVal expressionText As String, ByVal isReference As Boolean, ByVal locations As IList(Of LocationReference), ByRef expressionId As Integer) As Boolean Implements ICompiledExpressionRoot.CanExecuteExpression
        ' AndAlso short-circuits, so Validate runs only after the reference flag, type and text
        ' checks all pass. Validate has a side effect: it writes each level's
        ' expectedLocationsCount, which the context constructors later subtract from the location
        ' count.
        If ((isReference = false)  _
                    AndAlso ((type Is GetType(System.Security.SecureString))  _
                    AndAlso ((expressionText = "new System.Net.NetworkCredential("""", ""<password>"").SecurePassword")  _
                    AndAlso Main_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0)))) Then
            expressionId = 0
            Return true
        Else
            ' Type checks use Is on System.Type, so only the exact type matches. A request for a
            ' type derived from DataTable, or for one of its base types, falls through this
            ' branch.
            If ((isReference = false)  _
                        AndAlso ((type Is GetType(System.Data.DataTable))  _
                        AndAlso ((expressionText = "New System.Data.DataTable")  _
                        AndAlso Main_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0)))) Then
                expressionId = 1
                Return true
            Else
                ' A plain variable read such as username matches only when String is requested and
                ' the expression is used as a value. The same text used as a reference fails this
                ' branch.
                If ((isReference = false)  _
                            AndAlso ((type Is GetType(String))  _
                            AndAlso ((expressionText = "username")  _
                            AndAlso Main_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0)))) Then
                    expressionId = 2
                    Return true
                Else
                    If ((isReference = false)  _
                                AndAlso ((type Is GetType(System.Security.SecureString))  _
                                AndAlso ((expressionText = "password")  _
                                AndAlso Main_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0)))) Then
                        expressionId = 3
                        Return true
                    Else
                        ' This is the only branch with isReference True, and the only one
                        ' validated against the read-write class. If the text dt_ExtractWI were
                        ' requested as a value, it would match no branch and the method would
                        ' return False.
                        If ((isReference = true)  _
                                    AndAlso ((type Is GetType(System.Data.DataTable))  _
                                    AndAlso ((expressionText = "dt_ExtractWI")  _
                                    AndAlso Main_Expressions_TypedDataContext3.Validate(locations, true, 0)))) Then
                            expressionId = 4
                            Return true
                        Else
                            ' The requested type here is Object rather than the row count's own
                            ' type. A request for the same text with a numeric result type
                            ' therefore falls through to the failure branch.
                            If ((isReference = false)  _
                                        AndAlso ((type Is GetType(Object))  _
                                        AndAlso ((expressionText = "dt_ExtractWI.RowCount")  _
                                        AndAlso Main_Expressions_TypedDataContext3_ForReadOnly.Validate(locations, true, 0)))) Then
                                expressionId = 5
                                Return true
                            Else
                                ' Reached when nothing matches, including when the text matches
                                ' but Validate fails because a variable was renamed or retyped. In
                                ' that case expressionId is set to -1 and the method returns
                                ' False.
                                expressionId = -1
                                Return false
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Function
    
    ''' <summary>
    ''' This overload, which takes no result type, matches nothing: it sets -1 and returns False for
    ''' every input.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Public Function CanExecuteExpression(ByVal expressionText As String, ByVal isReference As Boolean, ByVal locations As IList(Of LocationReference), ByRef expressionId As Integer) As Boolean Implements ICompiledExpressionRoot.CanExecuteExpression
        expressionId = -1
        Return false
    End Function
    
    ''' <summary>
    ''' No location names are reported as required: a new empty list is returned whatever the
    ''' expressionId is.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Public Function GetRequiredLocations(ByVal expressionId As Integer) As IList(Of String) Implements ICompiledExpressionRoot.GetRequiredLocations
        Return New List(Of String)
    End Function
    
    ''' <summary>
    ''' Builds an expression tree with the same meaning as the ExprNGet body for the id, using a
    ''' context created from location references only, with no offset computation. Ids outside 0 to
    ''' 5 yield Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Public Function GetExpressionTreeForExpression(ByVal expressionId As Integer, ByVal locationReferences As IList(Of LocationReference)) As Expression Implements ICompiledExpressionRoot.GetExpressionTreeForExpression
        If (expressionId = 0) Then
            ' The context is created on each call and not cached, and the tree captures this new
            ' instance as a constant.
            Dim expressionDataContext As Main_Expressions_TypedDataContext3_ForReadOnly = New Main_Expressions_TypedDataContext3_ForReadOnly(locationReferences)
            Return expressionDataContext.__Expr0GetTree
        Else
            If (expressionId = 1) Then
                Dim expressionDataContext As Main_Expressions_TypedDataContext3_ForReadOnly = New Main_Expressions_TypedDataContext3_ForReadOnly(locationReferences)
                Return expressionDataContext.__Expr1GetTree
            Else
                If (expressionId = 2) Then
                    Dim expressionDataContext As Main_Expressions_TypedDataContext3_ForReadOnly = New Main_Expressions_TypedDataContext3_ForReadOnly(locationReferences)
                    Return expressionDataContext.__Expr2GetTree
                Else
                    If (expressionId = 3) Then
                        Dim expressionDataContext As Main_Expressions_TypedDataContext3_ForReadOnly = New Main_Expressions_TypedDataContext3_ForReadOnly(locationReferences)
                        Return expressionDataContext.__Expr3GetTree
                    Else
                        If (expressionId = 4) Then
                            ' Id 4 uses the read-write class, which matches the class validated
                            ' for it in CanExecuteExpression.
                            Dim expressionDataContext As Main_Expressions_TypedDataContext3 = New Main_Expressions_TypedDataContext3(locationReferences)
                            Return expressionDataContext.__Expr4GetTree
                        Else
                            If (expressionId = 5) Then
                                Dim expressionDataContext As Main_Expressions_TypedDataContext3_ForReadOnly = New Main_Expressions_TypedDataContext3_ForReadOnly(locationReferences)
                                Return expressionDataContext.__Expr5GetTree
                            Else
                                Return Nothing
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Function
    
    ''' <summary>
    ''' Base of the read-write chain. It declares no variable properties itself; it supplies the
    ''' constructors, the cache helpers, SetLocationsOffset and a Validate that checks no names.
    ''' Each of the four read-write levels keeps its own private locationsOffset and its own shared
    ''' expectedLocationsCount.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class Main_Expressions_TypedDataContext0
        Inherits CompiledDataContext
        
        ''' <summary>
        ''' When computelocationsOffset is set, the offset becomes locations.Count minus the count
        ''' recorded by this level's Validate. Derived levels pass False here and set the offset
        ''' themselves after construction.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - Main_Expressions_TypedDataContext0.expectedLocationsCount)
            End If
        End Sub
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - Main_Expressions_TypedDataContext0.expectedLocationsCount)
            End If
        End Sub
        
        ''' <summary>
        ''' Used only for expression trees. No offset is set, so it stays at its default of zero.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Forwards to the base class method. Main_Expressions calls it once and keeps the result
        ''' for later cache lookups.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Friend Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As Activity, ByVal forImplementation As Boolean) As Object
            Return CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function
        
        ''' <summary>
        ''' compiledDataContextCount sizes the cache the base method returns, and every call in
        ''' Main_Expressions passes 2.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Stores the offset that the derived property getters and setters add to their fixed
        ''' index.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
        End Sub
        
        ''' <summary>
        ''' Level 0 claims no variables, so it checks no names or types. It records an expected
        ''' count of 0 and returns True for any non-null list.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 0)) Then
                Return false
            End If
            Main_Expressions_TypedDataContext0.expectedLocationsCount = 0
            Return true
        End Function
        
        ''' <summary>
        ''' The offset into the location list at this level. Each derived level shadows it with a
        ''' private field of its own, and the SetLocationsOffset chain keeps all of these fields
        ''' equal.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Private locationsOffset As Integer
        
        ''' <summary>
        ''' Shared across all instances rather than held per instance, so the most recent Validate
        ''' call decides the value the constructors subtract.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Private Shared expectedLocationsCount As Integer
    End Class
    
    ''' <summary>
    ''' Read-only counterpart of level 0 and the root of the chain used for value expressions. Its
    ''' members mirror those of the read-write base one for one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class Main_Expressions_TypedDataContext0_ForReadOnly
        Inherits CompiledDataContext
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - Main_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount)
            End If
        End Sub
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - Main_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount)
            End If
        End Sub
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Friend Shared Function GetDataContextActivitiesHelper(ByVal compiledRoot As Activity, ByVal forImplementation As Boolean) As Object
            Return CompiledDataContext.GetDataContextActivities(compiledRoot, forImplementation)
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Friend Shared Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Overridable Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
        End Sub
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Shared Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 0)) Then
                Return false
            End If
            Main_Expressions_TypedDataContext0_ForReadOnly.expectedLocationsCount = 0
            Return true
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Private locationsOffset As Integer
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Private Shared expectedLocationsCount As Integer
    End Class
    
    ''' <summary>
    ''' Level 1 of the read-write chain adds no variables. It only passes offsets and validation
    ''' through to level 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class Main_Expressions_TypedDataContext1
        Inherits Main_Expressions_TypedDataContext0
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            ' Passing False stops level 0 from computing an offset of its own. This level's
            ' SetLocationsOffset pushes the same value down instead.
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - Main_Expressions_TypedDataContext1.expectedLocationsCount)
            End If
        End Sub
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - Main_Expressions_TypedDataContext1.expectedLocationsCount)
            End If
        End Sub
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        ''' <summary>
        ''' Sets this level's private offset and then hands the same value to level 0, so every
        ''' level in the chain reads with one common offset.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Records an expected count of 0 for this level, then delegates to level 0 with
        ''' validateLocationCount False so the caller's offset passes through unchanged.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 0)) Then
                Return false
            End If
            Main_Expressions_TypedDataContext1.expectedLocationsCount = 0
            Return Main_Expressions_TypedDataContext0.Validate(locationReferences, false, offset)
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Private locationsOffset As Integer
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Private Shared expectedLocationsCount As Integer
    End Class
    
    ''' <summary>
    ''' Read-only twin of level 1, which also contributes no variables.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class Main_Expressions_TypedDataContext1_ForReadOnly
        Inherits Main_Expressions_TypedDataContext0_ForReadOnly
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - Main_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount)
            End If
        End Sub
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - Main_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount)
            End If
        End Sub
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 0)) Then
                Return false
            End If
            Main_Expressions_TypedDataContext1_ForReadOnly.expectedLocationsCount = 0
            Return Main_Expressions_TypedDataContext0_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Private locationsOffset As Integer
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Private Shared expectedLocationsCount As Integer
    End Class
    
    ''' <summary>
    ''' Level 2 of the read-write chain owns the WSSessionData variable, at index 0 plus the offset.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class Main_Expressions_TypedDataContext2
        Inherits Main_Expressions_TypedDataContext1
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - Main_Expressions_TypedDataContext2.expectedLocationsCount)
            End If
        End Sub
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - Main_Expressions_TypedDataContext2.expectedLocationsCount)
            End If
        End Sub
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Reads and writes go through the base GetVariableValue and SetVariableValue at index 0
        ''' plus this level's offset. With an offset of 2, the variable is location 2.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Protected Property WSSessionData() As Object
            Get
                Return Me.GetVariableValue(0 + Me.locationsOffset)
            End Get
            Set
                Me.SetVariableValue(0 + Me.locationsOffset,value)
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Checks the single variable this level owns. Called directly with validateLocationCount
        ''' True, it treats the last location as WSSessionData; called from level 3, it uses the
        ''' offset level 3 computed. Example: with six references and an offset of 2, references(2)
        ''' must be named WSSessionData and have type Object.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' Rejects a list too short to hold its variable before any indexing, so a short list
            ' returns False instead of throwing.
            If (validateLocationCount AndAlso (locationReferences.Count < 1)) Then
                Return false
            End If
            If validateLocationCount Then
                ' The variables are expected at the end of the list, so the offset is the number
                ' of entries before them.
                offset = (locationReferences.Count - 1)
            End If
            ' Written even when this is called from level 3, so after a level 3 check this level's
            ' count is 1.
            Main_Expressions_TypedDataContext2.expectedLocationsCount = 1
            If ((locationReferences(offset + 0).Name <> "WSSessionData")  _
                        OrElse (locationReferences(offset + 0).Type IsNot GetType(Object))) Then
                Return false
            End If
            ' Continues up the chain with the same offset and without recounting from the end of
            ' the list.
            Return Main_Expressions_TypedDataContext1.Validate(locationReferences, false, offset)
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Private locationsOffset As Integer
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Private Shared expectedLocationsCount As Integer
    End Class
    
    ''' <summary>
    ''' Read-only twin of level 2. WSSessionData has only a getter here, so value expressions cannot
    ''' write it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class Main_Expressions_TypedDataContext2_ForReadOnly
        Inherits Main_Expressions_TypedDataContext1_ForReadOnly
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - Main_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount)
            End If
        End Sub
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - Main_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount)
            End If
        End Sub
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Uses the same index rule as the read-write property: location 0 plus the offset.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Protected ReadOnly Property WSSessionData() As Object
            Get
                Return Me.GetVariableValue(0 + Me.locationsOffset)
            End Get
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 1)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 1)
            End If
            Main_Expressions_TypedDataContext2_ForReadOnly.expectedLocationsCount = 1
            If ((locationReferences(offset + 0).Name <> "WSSessionData")  _
                        OrElse (locationReferences(offset + 0).Type IsNot GetType(Object))) Then
                Return false
            End If
            Return Main_Expressions_TypedDataContext1_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Private locationsOffset As Integer
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Private Shared expectedLocationsCount As Integer
    End Class
    
    ''' <summary>
    ''' Top of the read-write chain, used only for id 4. It owns username, password and dt_ExtractWI
    ''' at indexes 1 to 3 plus the offset, and provides the getter, setter and tree for the
    ''' reference expression.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class Main_Expressions_TypedDataContext3
        Inherits Main_Expressions_TypedDataContext2
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            ' The base levels are built without offset computation. This level then computes Count
            ' minus 4, using the count recorded by its Validate, and the shadowed
            ' SetLocationsOffset passes that value down to levels 2, 1 and 0.
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' Example: with 6 locations the offset is 2, so WSSessionData is read at 2,
                ' username at 3, password at 4 and dt_ExtractWI at 5, the same positions Validate
                ' checked. If Validate had not yet run, the count would still be 0 and the offset
                ' would be 6, past every location in the list.
                Me.SetLocationsOffset(locations.Count - Main_Expressions_TypedDataContext3.expectedLocationsCount)
            End If
        End Sub
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - Main_Expressions_TypedDataContext3.expectedLocationsCount)
            End If
        End Sub
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Index 1 plus the offset. The cast to String matches the type Validate requires at that
        ''' position.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Protected Property username() As String
            Get
                Return CType(Me.GetVariableValue(1 + Me.locationsOffset),String)
            End Get
            Set
                Me.SetVariableValue(1 + Me.locationsOffset,value)
            End Set
        End Property
        
        ''' <summary>
        ''' Index 2 plus the offset, cast to the SecureString type that Validate requires there.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Protected Property password() As Security.SecureString
            Get
                Return CType(Me.GetVariableValue(2 + Me.locationsOffset),Security.SecureString)
            End Get
            Set
                Me.SetVariableValue(2 + Me.locationsOffset,value)
            End Set
        End Property
        
        ''' <summary>
        ''' Index 3 plus the offset. This setter is what makes id 4 writable; the read-only twin has
        ''' no setter.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Protected Property dt_ExtractWI() As Data.DataTable
            Get
                Return CType(Me.GetVariableValue(3 + Me.locationsOffset),Data.DataTable)
            End Get
            Set
                Me.SetVariableValue(3 + Me.locationsOffset,value)
            End Set
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Builds a lambda that calls the non-public, parameterless get_dt_ExtractWI on this
        ''' instance, found by reflection, so the tree reads the variable through the same offset as
        ''' __Expr4Get. The lambda is passed to the base RewriteExpressionTree, and that result is
        ''' returned.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Friend Function __Expr4GetTree() As Expression
            Dim exprTree As Expression(Of System.Func(Of Data.DataTable)) = Expression.Lambda(Of System.Func(Of Data.DataTable))(Expression.[Property](Expression.Constant(Me, GetType(Main_Expressions_TypedDataContext3)), GetType(Main_Expressions_TypedDataContext3).GetMethod("get_dt_ExtractWI", (System.Reflection.BindingFlags.NonPublic  _
                            Or (System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.InvokeMethod)), Nothing, New Type(-1) {}, Nothing)))
            Return MyBase.RewriteExpressionTree(exprTree)
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
         System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr4Get() As Data.DataTable
            ' A plain read of the variable; the ValueType___ wrapper below adds the base class
            ' calls around it.
            Return Me.dt_ExtractWI
        End Function
        
        ''' <summary>
        ''' Calls the base GetValueTypeValues before the read, as every ValueType___ExprNGet member
        ''' does.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Function ValueType___Expr4Get() As Data.DataTable
            Me.GetValueTypeValues()
            Return Me.__Expr4Get
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
         System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Sub __Expr4Set(ByVal value As Data.DataTable)
            Me.dt_ExtractWI = value
        End Sub
        
        ''' <summary>
        ''' Brackets the assignment between the base GetValueTypeValues and SetValueTypeValues
        ''' calls, in the order load, assign, store. This member is the setter handed to GetLocation
        ''' for id 4.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Sub ValueType___Expr4Set(ByVal value As Data.DataTable)
            Me.GetValueTypeValues()
            Me.__Expr4Set(value)
            Me.SetValueTypeValues()
        End Sub
        
        ''' <summary>
        ''' Checks the three variables this level owns, then level 2's. Example: a list of 6
        ''' references gives an offset of 2, so references 3, 4 and 5 must be username as String,
        ''' password as SecureString and dt_ExtractWI as DataTable, and level 2 checks reference 2
        ''' as WSSessionData of type Object. Any name or type mismatch returns False.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            ' A list of fewer than four references is rejected before indexing. With exactly four
            ' references the offset is 0.
            If (validateLocationCount AndAlso (locationReferences.Count < 4)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 4)
            End If
            ' Set before the checks, so the count is recorded even when a name or type check below
            ' fails.
            Main_Expressions_TypedDataContext3.expectedLocationsCount = 4
            If ((locationReferences(offset + 1).Name <> "username")  _
                        OrElse (locationReferences(offset + 1).Type IsNot GetType(String))) Then
                Return false
            End If
            If ((locationReferences(offset + 2).Name <> "password")  _
                        OrElse (locationReferences(offset + 2).Type IsNot GetType(Security.SecureString))) Then
                Return false
            End If
            If ((locationReferences(offset + 3).Name <> "dt_ExtractWI")  _
                        OrElse (locationReferences(offset + 3).Type IsNot GetType(Data.DataTable))) Then
                Return false
            End If
            ' Level 2 receives this offset with validateLocationCount False, so it checks position
            ' offset + 0 and does not recompute from the end of the list.
            Return Main_Expressions_TypedDataContext2.Validate(locationReferences, false, offset)
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Private locationsOffset As Integer
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Private Shared expectedLocationsCount As Integer
    End Class
    
    ''' <summary>
    ''' Top of the read-only chain, serving ids 0, 1, 2, 3 and 5. Its properties read the same
    ''' positions as the read-write class but have no setters, and it holds the getters and trees
    ''' for every value expression.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never),  _
     System.ComponentModel.BrowsableAttribute(false)>  _
    Private Class Main_Expressions_TypedDataContext3_ForReadOnly
        Inherits Main_Expressions_TypedDataContext2_ForReadOnly
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Sub New(ByVal locations As IList(Of LocationReference), ByVal activityContext As ActivityContext, ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, activityContext, false)
            If computelocationsOffset Then
                ' Uses the same offset rule as the read-write class: Count minus the expected
                ' count of 4 set by this class's Validate, pushed down through levels 2, 1 and 0.
                Me.SetLocationsOffset(locations.Count - Main_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount)
            End If
        End Sub
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Sub New(ByVal locations As IList(Of Location), ByVal computelocationsOffset As Boolean)
            MyBase.New(locations, false)
            If computelocationsOffset Then
                Me.SetLocationsOffset(locations.Count - Main_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount)
            End If
        End Sub
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Sub New(ByVal locationReferences As IList(Of LocationReference))
            MyBase.New(locationReferences)
        End Sub
        
        ''' <summary>
        ''' Getter only, so reading username through this class cannot assign the variable.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Protected ReadOnly Property username() As String
            Get
                Return CType(Me.GetVariableValue(1 + Me.locationsOffset),String)
            End Get
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Protected ReadOnly Property password() As Security.SecureString
            Get
                Return CType(Me.GetVariableValue(2 + Me.locationsOffset),Security.SecureString)
            End Get
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Protected ReadOnly Property dt_ExtractWI() As Data.DataTable
            Get
                Return CType(Me.GetVariableValue(3 + Me.locationsOffset),Data.DataTable)
            End Get
        End Property
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Friend Shared Shadows Function GetCompiledDataContextCacheHelper(ByVal dataContextActivities As Object, ByVal activityContext As ActivityContext, ByVal compiledRoot As Activity, ByVal forImplementation As Boolean, ByVal compiledDataContextCount As Integer) As CompiledDataContext()
            Return CompiledDataContext.GetCompiledDataContextCache(dataContextActivities, activityContext, compiledRoot, forImplementation, compiledDataContextCount)
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Overridable Shadows Sub SetLocationsOffset(ByVal locationsOffsetValue As Integer)
            Me.locationsOffset = locationsOffsetValue
            MyBase.SetLocationsOffset(Me.locationsOffset)
        End Sub
        
        ''' <summary>
        ''' Tree for id 0: a lambda that builds a NetworkCredential through its two-String
        ''' constructor, found by reflection, with the two literal arguments, and then reads its
        ''' SecurePassword property. No data context property is involved, so this tree does not
        ''' depend on the offset.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Friend Function __Expr0GetTree() As Expression
            Dim exprTree As Expression(Of System.Func(Of Security.SecureString)) = Expression.Lambda(Of System.Func(Of Security.SecureString))(Expression.[Property](Expression.[New](GetType(NetworkCredential).GetConstructor((System.Reflection.BindingFlags.Public  _
                                    Or (System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance)), Nothing, New Type() {GetType(String), GetType(String)}, Nothing), New Expression() {Expression.Constant("", GetType(String)), Expression.Constant("<password>", GetType(String))}), GetType(NetworkCredential).GetMethod("get_SecurePassword", (System.Reflection.BindingFlags.Public  _
                                Or (System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance)), Nothing, New Type(-1) {}, Nothing)))
            Return MyBase.RewriteExpressionTree(exprTree)
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
         System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr0Get() As Security.SecureString
            ' This body and the text matched for id 0 in CanExecuteExpression must describe the
            ' same expression. Changing one without the other makes the compiled result differ
            ' from the text.
            Return New Net.NetworkCredential("", "<password>").SecurePassword
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Function ValueType___Expr0Get() As Security.SecureString
            Me.GetValueTypeValues()
            Return Me.__Expr0Get
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Friend Function __Expr1GetTree() As Expression
            ' Tree for id 1: a lambda that calls the parameterless DataTable constructor, matching
            ' __Expr1Get.
            Dim exprTree As Expression(Of System.Func(Of Data.DataTable)) = Expression.Lambda(Of System.Func(Of Data.DataTable))(Expression.[New](GetType(Data.DataTable)))
            Return MyBase.RewriteExpressionTree(exprTree)
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
         System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr1Get() As Data.DataTable
            ' Each evaluation returns a distinct new table, so callers never share one instance.
            Return New Data.DataTable
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Function ValueType___Expr1Get() As Data.DataTable
            Me.GetValueTypeValues()
            Return Me.__Expr1Get
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Friend Function __Expr2GetTree() As Expression
            ' Tree for id 2: reads username through the non-public getter on this instance, which
            ' is captured as a constant, so evaluation goes through GetVariableValue with the
            ' current offset.
            Dim exprTree As Expression(Of System.Func(Of String)) = Expression.Lambda(Of System.Func(Of String))(Expression.[Property](Expression.Constant(Me, GetType(Main_Expressions_TypedDataContext3_ForReadOnly)), GetType(Main_Expressions_TypedDataContext3_ForReadOnly).GetMethod("get_username", (System.Reflection.BindingFlags.NonPublic  _
                            Or (System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.InvokeMethod)), Nothing, New Type(-1) {}, Nothing)))
            Return MyBase.RewriteExpressionTree(exprTree)
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
         System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr2Get() As String
            Return Me.username
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Function ValueType___Expr2Get() As String
            Me.GetValueTypeValues()
            Return Me.__Expr2Get
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Friend Function __Expr3GetTree() As Expression
            ' Tree for id 3: the same shape as id 2, but for the password getter with a
            ' SecureString result.
            Dim exprTree As Expression(Of System.Func(Of Security.SecureString)) = Expression.Lambda(Of System.Func(Of Security.SecureString))(Expression.[Property](Expression.Constant(Me, GetType(Main_Expressions_TypedDataContext3_ForReadOnly)), GetType(Main_Expressions_TypedDataContext3_ForReadOnly).GetMethod("get_password", (System.Reflection.BindingFlags.NonPublic  _
                            Or (System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.InvokeMethod)), Nothing, New Type(-1) {}, Nothing)))
            Return MyBase.RewriteExpressionTree(exprTree)
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
         System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr3Get() As Security.SecureString
            Return Me.password
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Function ValueType___Expr3Get() As Security.SecureString
            Me.GetValueTypeValues()
            Return Me.__Expr3Get
        End Function
        
        ''' <summary>
        ''' Tree for id 5: a static call to DataTableExtensions.RowCount, found by reflection with
        ''' one DataTable parameter, applied to the dt_ExtractWI getter. The result is converted to
        ''' Object so the lambda type matches the Object result that was requested.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Friend Function __Expr5GetTree() As Expression
            Dim exprTree As Expression(Of System.Func(Of Object)) = Expression.Lambda(Of System.Func(Of Object))(Expression.Convert(Expression.[Call](Nothing, GetType(UiPath.Core.Activities.DataTableExtensions).GetMethod("RowCount", (System.Reflection.BindingFlags.Public  _
                                Or (System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Static)), Nothing, New Type() {GetType(Data.DataTable)}, Nothing), New Expression() {Expression.[Property](Expression.Constant(Me, GetType(Main_Expressions_TypedDataContext3_ForReadOnly)), GetType(Main_Expressions_TypedDataContext3_ForReadOnly).GetMethod("get_dt_ExtractWI", (System.Reflection.BindingFlags.NonPublic  _
                                        Or (System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.InvokeMethod)), Nothing, New Type(-1) {}, Nothing))}), GetType(Object)))
            Return MyBase.RewriteExpressionTree(exprTree)
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0"),  _
         System.Diagnostics.DebuggerHiddenAttribute()>  _
        Public Function __Expr5Get() As Object
            ' The result is returned as Object, so the caller sees a boxed value of whatever
            ' RowCount returns.
            Return UiPath.Core.Activities.DataTableExtensions.RowCount(Me.dt_ExtractWI)
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Function ValueType___Expr5Get() As Object
            Me.GetValueTypeValues()
            Return Me.__Expr5Get
        End Function
        
        ''' <summary>
        ''' Makes the same checks as the read-write Validate, records them in this class's own
        ''' shared count and continues through the read-only level 2. Ids 0, 1, 2, 3 and 5 all pass
        ''' through here, so every value expression needs all four variables in place, even ids 0
        ''' and 1, which read none of them.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Public Shared Shadows Function Validate(ByVal locationReferences As IList(Of LocationReference), ByVal validateLocationCount As Boolean, ByVal offset As Integer) As Boolean
            If (validateLocationCount AndAlso (locationReferences.Count < 4)) Then
                Return false
            End If
            If validateLocationCount Then
                offset = (locationReferences.Count - 4)
            End If
            Main_Expressions_TypedDataContext3_ForReadOnly.expectedLocationsCount = 4
            If ((locationReferences(offset + 1).Name <> "username")  _
                        OrElse (locationReferences(offset + 1).Type IsNot GetType(String))) Then
                Return false
            End If
            If ((locationReferences(offset + 2).Name <> "password")  _
                        OrElse (locationReferences(offset + 2).Type IsNot GetType(Security.SecureString))) Then
                Return false
            End If
            If ((locationReferences(offset + 3).Name <> "dt_ExtractWI")  _
                        OrElse (locationReferences(offset + 3).Type IsNot GetType(Data.DataTable))) Then
                Return false
            End If
            Return Main_Expressions_TypedDataContext2_ForReadOnly.Validate(locationReferences, false, offset)
        End Function
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Private locationsOffset As Integer
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("UiPath.Workflow", "6.0.0.0")>  _
        Private Shared expectedLocationsCount As Integer
    End Class
    
    ''' <summary>
    ''' The root activity given to the constructor. It is never replaced afterwards and is passed to
    ''' every cache lookup and GetLocation call.
    ''' </summary>
    Private rootActivity As Activity
    
    ''' <summary>
    ''' Nothing until the first activity-context InvokeExpression fills it. It is then reused for
    ''' the lifetime of this instance.
    ''' </summary>
    Private dataContextActivities As Object
    
    ''' <summary>
    ''' Starts True and is not changed anywhere in this class, so every cache lookup and activity
    ''' lookup passes True.
    ''' </summary>
    Private forImplementation As Boolean = true
End Class
End Namespace
