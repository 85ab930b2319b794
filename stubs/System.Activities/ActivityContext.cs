// Plain stand-in for the workflow runtime's activity context (System.Activities): one scope of a
// running tree, with the variables and delegate arguments it declares and a link to the scope
// around it.
using System.Activities.XamlIntegration;
using System.Collections.Generic;
using System.Linq;

namespace System.Activities
{
    public class ActivityContext
    {
        readonly ActivityContext parent;
        // The activity whose Implementation holds the running tree: its compiled root serves the expressions.
        readonly Activity owner;
        readonly List<(LocationReference Reference, Location Location)> declared = new();
        readonly Dictionary<Activity, CompiledDataContext[]> compiledDataContexts = new();

        internal ActivityContext(ActivityContext parent, Activity owner)
        {
            this.parent = parent;
            this.owner = owner;
        }

        public T GetValue<T>(InArgument<T> argument) =>
            argument?.Expression == null ? default : argument.Expression.Evaluate(this);

        public void SetValue<T>(InOutArgument<T> argument, T value) => argument.Expression.Evaluate(this).Value = value;

        /// <summary>Runs the action's handler at once, in a scope where its argument holds the value.</summary>
        public void ScheduleAction<T>(ActivityAction<T> action, T argument)
        {
            var scope = OpenScope();
            scope.Declare(action.Argument, new Location<T> { Value = argument });
            scope.Run(action.Handler);
        }

        internal ActivityContext OpenScope() => new ActivityContext(this, owner);

        internal void Declare(LocationReference reference, Location location) => declared.Add((reference, location));

        internal Location GetLocation(LocationReference reference) =>
            declared.FirstOrDefault(d => d.Reference == reference).Location ?? parent?.GetLocation(reference)
            ?? throw new InvalidOperationException($"'{reference.Name}' is not in scope.");

        internal CompiledDataContext[] GetCompiledDataContexts(Activity compiledRoot, int count)
        {
            if (!compiledDataContexts.TryGetValue(compiledRoot, out var cache))
                compiledDataContexts[compiledRoot] = cache = new CompiledDataContext[count];
            return cache;
        }

        /// <summary>Asks the compiled root for the expression by its text, over every reference in scope, outermost first.</summary>
        internal object InvokeCompiledExpression(Type type, string expressionText, bool isReference)
        {
            var references = References();
            var root = owner?.CompiledExpressionRoot;
            if (root == null || !root.CanExecuteExpression(type, expressionText, isReference, references, out var id))
                throw new InvalidOperationException($"No compiled expression serves '{expressionText}'.");
            return root.InvokeExpression(id, references, this);
        }

        List<LocationReference> References()
        {
            var references = parent?.References() ?? new List<LocationReference>();
            references.AddRange(declared.Select(d => d.Reference));
            return references;
        }

        internal void Run(Activity activity)
        {
            try
            {
                activity.Run(this);
            }
            catch (Exception e) when (e is not ActivityFailedException)
            {
                throw new ActivityFailedException(activity, e);
            }
        }
    }
}
