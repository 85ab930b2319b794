// Plain stand-in for the workflow runtime's compiled-expression contract
// (System.Activities.XamlIntegration): the root interface that a compiled expression class
// implements, and the data context its generated classes derive from.
using System.Collections.Generic;
using System.Linq;
using System.Linq.Expressions;

namespace System.Activities.XamlIntegration
{
    public interface ICompiledExpressionRoot
    {
        string GetLanguage();

        bool CanExecuteExpression(string expressionText, bool isReference, IList<LocationReference> locations, out int expressionId);

        bool CanExecuteExpression(Type type, string expressionText, bool isReference, IList<LocationReference> locations, out int expressionId);

        object InvokeExpression(int expressionId, IList<LocationReference> locations, ActivityContext activityContext);

        object InvokeExpression(int expressionId, IList<Location> locations);

        IList<string> GetRequiredLocations(int expressionId);

        Expression GetExpressionTreeForExpression(int expressionId, IList<LocationReference> locationReferences);
    }

    /// <summary>Reads and writes the values that a compiled expression names by their index in its
    /// location list.</summary>
    public abstract class CompiledDataContext
    {
        readonly IList<Location> locations;

        /// <summary>Over the locations that the references have in the running scope.</summary>
        protected CompiledDataContext(IList<LocationReference> locations, ActivityContext activityContext)
            : this(locations.Select(activityContext.GetLocation).ToList())
        {
        }

        protected CompiledDataContext(IList<Location> locations)
        {
            this.locations = locations;
        }

        /// <summary>Over references alone, with no values: serves expression trees only.</summary>
        protected CompiledDataContext(IList<LocationReference> locationReferences)
        {
        }

        protected object GetVariableValue(int index) => locations[index].Value;

        protected void SetVariableValue(int index, object value) => locations[index].Value = value;

        // No value-type variable is copied out of its location here, so there is nothing to refresh.
        protected virtual void GetValueTypeValues()
        {
        }

        protected virtual void SetValueTypeValues()
        {
        }

        /// <summary>The token that GetCompiledDataContextCache takes back: the compiled root itself.</summary>
        protected static object GetDataContextActivities(Activity compiledRoot, bool forImplementation) => compiledRoot;

        /// <summary>One array of the asked size for each scope and compiled root, kept while the scope lives.</summary>
        protected static CompiledDataContext[] GetCompiledDataContextCache(object dataContextActivities, ActivityContext activityContext, Activity compiledRoot, bool forImplementation, int compiledDataContextCount) =>
            activityContext.GetCompiledDataContexts(compiledRoot, compiledDataContextCount);

        public Location GetLocation<TResult>(Func<TResult> getMethod, Action<TResult> setMethod, int expressionId, Activity compiledRootActivity, ActivityContext activityContext) =>
            GetLocation(getMethod, setMethod);

        public Location GetLocation<TResult>(Func<TResult> getMethod, Action<TResult> setMethod) =>
            new ExpressionLocation<TResult>(getMethod, setMethod);

        protected Expression RewriteExpressionTree(Expression originalExpression) => originalExpression;

        sealed class ExpressionLocation<T>(Func<T> getMethod, Action<T> setMethod) : Location<T>
        {
            public override T Value
            {
                get => getMethod();
                set => setMethod(value);
            }
        }
    }
}
