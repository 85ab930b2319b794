// Plain stand-in for the workflow runtime's expressions (System.Activities.Expressions and
// Microsoft.VisualBasic.Activities). VB expressions are never compiled here: the compiled root
// set on the activity whose Implementation holds them serves each one by its text.
using System.Activities;
using System.Activities.XamlIntegration;
using System.Collections.Generic;
using System.Reflection;

namespace System.Activities.Expressions
{
    public sealed class Literal<T> : Activity<T>
    {
        public T Value { get; set; }

        internal override T Evaluate(ActivityContext context) => Value;
    }

    public sealed class AssemblyReference
    {
        public AssemblyName AssemblyName { get; set; }
    }

    /// <summary>Nothing compiles here, so the namespaces and references for compiling are not kept.</summary>
    public static class TextExpression
    {
        public static void SetNamespacesForImplementation(Activity target, IList<string> namespaces)
        {
        }

        public static void SetReferencesForImplementation(Activity target, IList<AssemblyReference> references)
        {
        }
    }

    public static class CompiledExpressionInvoker
    {
        public static void SetCompiledExpressionRootForImplementation(Activity target, ICompiledExpressionRoot compiledExpressionRoot) =>
            target.CompiledExpressionRoot = compiledExpressionRoot;
    }
}

namespace Microsoft.VisualBasic.Activities
{
    public sealed class VisualBasicValue<TResult> : Activity<TResult>
    {
        public VisualBasicValue()
        {
        }

        public VisualBasicValue(string expressionText)
        {
            ExpressionText = expressionText;
        }

        public string ExpressionText { get; set; }

        internal override TResult Evaluate(ActivityContext context) =>
            (TResult)context.InvokeCompiledExpression(typeof(TResult), ExpressionText, false);
    }

    public sealed class VisualBasicReference<TResult> : Activity<Location<TResult>>
    {
        public string ExpressionText { get; set; }

        internal override Location<TResult> Evaluate(ActivityContext context) =>
            (Location<TResult>)context.InvokeCompiledExpression(typeof(TResult), ExpressionText, true);
    }
}
