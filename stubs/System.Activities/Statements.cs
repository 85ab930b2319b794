// Plain stand-in for the workflow runtime's Sequence (System.Activities.Statements).
using System.Collections.ObjectModel;

namespace System.Activities.Statements
{
    /// <summary>Opens a scope for its Variables, sets each default in declaration order inside
    /// that scope, then runs its Activities in order.</summary>
    public sealed class Sequence : Activity
    {
        public Collection<Activity> Activities { get; } = new Collection<Activity>();

        public Collection<Variable> Variables { get; } = new Collection<Variable>();

        internal override void Run(ActivityContext context)
        {
            var scope = context.OpenScope();
            foreach (var variable in Variables)
                scope.Declare(variable, variable.CreateLocation());
            foreach (var variable in Variables)
                variable.SetDefault(scope);
            foreach (var activity in Activities)
                scope.Run(activity);
        }
    }
}
