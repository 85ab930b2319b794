// Plain stand-in for the workflow runtime's activities (System.Activities, an engine that no
// registry serves here). It runs a tree synchronously on the calling thread and holds only the
// members that the workflow, its compiled expression root and the activity stand-ins use.
using System.Activities.XamlIntegration;

namespace System.Activities
{
    /// <summary>A step of a workflow. One with an Implementation runs the tree that it returns.</summary>
    public abstract class Activity
    {
        public string DisplayName { get; set; }

        protected Func<Activity> Implementation { get; set; }

        // Set through CompiledExpressionInvoker.
        internal ICompiledExpressionRoot CompiledExpressionRoot;

        internal virtual void Run(ActivityContext context)
        {
            if (Implementation != null)
                new ActivityContext(null, this).Run(Implementation());
        }
    }

    /// <summary>An activity that yields a value: here, an expression.</summary>
    public abstract class Activity<TResult> : Activity
    {
        public OutArgument<TResult> Result { get; set; }

        internal abstract TResult Evaluate(ActivityContext context);
    }

    /// <summary>The base of activities whose own code is the step; the activity stand-ins derive from it.</summary>
    public abstract class NativeActivity : Activity
    {
        protected abstract void Execute(ActivityContext context);

        internal override void Run(ActivityContext context) => Execute(context);
    }

    /// <summary>A handler that runs with one value bound to its Argument.</summary>
    public sealed class ActivityAction<T>
    {
        public string DisplayName { get; set; }

        public DelegateInArgument<T> Argument { get; set; }

        public Activity Handler { get; set; }
    }

    public static class WorkflowInvoker
    {
        /// <summary>Runs the workflow to its end; a failure is thrown, naming the activity that failed.</summary>
        public static void Invoke(Activity workflow) => new ActivityContext(null, null).Run(workflow);
    }

    /// <summary>A failure that stops the run, named after the activity where it happened.</summary>
    internal sealed class ActivityFailedException(Activity activity, Exception inner)
        : Exception($"{activity.DisplayName}: {inner.Message}", inner);
}
