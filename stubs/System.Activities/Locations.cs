// Plain stand-in for the workflow runtime's data model (System.Activities): arguments, variables,
// delegate arguments and the locations that hold their values while a scope runs.
using System.Collections.Generic;

namespace System.Activities
{
    /// <summary>A named, typed place that a scope declares and expressions read or write.</summary>
    public abstract class LocationReference
    {
        public string Name { get; set; }

        public abstract Type Type { get; }
    }

    public abstract class Location
    {
        public object Value
        {
            get => ValueCore;
            set => ValueCore = value;
        }

        protected abstract object ValueCore { get; set; }
    }

    public class Location<T> : Location
    {
        T value;

        public new virtual T Value
        {
            get => value;
            set => this.value = value;
        }

        protected override object ValueCore
        {
            get => Value;
            set => Value = (T)value;
        }
    }

    [Flags]
    public enum VariableModifiers
    {
        /// <summary>
        /// This stub defines only None, unlike System.Activities, which also defines ReadOnly and
        /// Mapped.
        /// </summary>
        None = 0,
    }

    public abstract class Variable : LocationReference
    {
        public VariableModifiers Modifiers { get; set; }

        internal abstract Location CreateLocation();

        internal abstract void SetDefault(ActivityContext scope);
    }

    public sealed class Variable<T> : Variable
    {
        public Activity<T> Default { get; set; }

        public override Type Type => typeof(T);

        internal override Location CreateLocation() => new Location<T>();

        internal override void SetDefault(ActivityContext scope)
        {
            if (Default != null)
                scope.GetLocation(this).Value = Default.Evaluate(scope);
        }
    }

    public sealed class DelegateInArgument<T> : LocationReference
    {
        public override Type Type => typeof(T);
    }

    public abstract class Argument
    {
        public int EvaluationOrder { get; set; }
    }

    public sealed class InArgument<T> : Argument
    {
        public Activity<T> Expression { get; set; }
    }

    public sealed class InOutArgument<T> : Argument
    {
        public Activity<Location<T>> Expression { get; set; }
    }

    /// <summary>
    /// This stub has no Expression, so an activity's Result is never written, unlike
    /// System.Activities, where OutArgument&lt;T&gt; carries one.
    /// </summary>
    public sealed class OutArgument<T> : Argument
    {
    }
}
