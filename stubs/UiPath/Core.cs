// Small working replacements for the workflow's core activities and helpers: LogMessage writes
// "Level: message" on standard output, and RowCount counts a table's rows.
using System;
using System.Activities;
using System.Data;

namespace UiPath.Core.Activities
{
    public enum LogLevel { Info }

    public sealed class LogMessage : NativeActivity
    {
        public InArgument<LogLevel> Level { get; set; }

        public InArgument<object> Message { get; set; }

        protected override void Execute(ActivityContext context) =>
            Console.WriteLine($"{context.GetValue(Level)}: {context.GetValue(Message)}");
    }

    public static class DataTableExtensions
    {
        public static int RowCount(this DataTable table) => table.Rows.Count;
    }
}
