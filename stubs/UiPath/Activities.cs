// Plain stand-in for the UI automation activities (a host these machines lack): the card opens the
// stand-in browser, and its children type, click and extract on the page it shows. Properties that
// the workflow only sets to null are kept as object and not read.
using System;
using System.Activities;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Net;
using System.Security;
using System.Text.RegularExpressions;
using System.Xml.Linq;
using AcmePortal;
using UiPath.UIAutomationNext.Enums;
using UiPath.UIAutomationNext.Models.ExtractData;

namespace UiPath.UIAutomationNext.Activities
{
    /// <summary>Opens a browser at TargetApp.Url, keeps it under ScopeGuid while Body runs with the
    /// browser as its argument, and closes it afterwards, as it opened it.</summary>
    public sealed class NApplicationCard : NativeActivity
    {
        internal static readonly Dictionary<string, Browser> Browsers = new Dictionary<string, Browser>();

        public NAppAttachMode AttachMode { get; set; }

        public InArgument<NAppCloseMode> CloseMode { get; set; }

        public NInteractionMode InteractionMode { get; set; }

        public string ScopeGuid { get; set; }

        public NApplicationCardVersion Version { get; set; }

        public NWindowResize WindowResize { get; set; }

        public ActivityAction<object> Body { get; set; }

        public TargetApp TargetApp { get; set; }

        public object ContinueOnError { get; set; }

        public object Timeout { get; set; }

        public object InUiElement { get; set; }

        public object OutUiElement { get; set; }

        public object OpenMode { get; set; }

        public object UserDataFolderMode { get; set; }

        public object UserDataFolderPath { get; set; }

        public object IsIncognito { get; set; }

        public object WebDriverMode { get; set; }

        public object ConnectionId { get; set; }

        public object ConnectionName { get; set; }

        protected override void Execute(ActivityContext context)
        {
            var browser = new Browser(context.GetValue(TargetApp.Url));
            Browsers[ScopeGuid] = browser;
            try
            {
                context.ScheduleAction(Body, browser);
            }
            finally
            {
                if (context.GetValue(CloseMode) == NAppCloseMode.IfOpenedByAppBrowser)
                    Browsers.Remove(ScopeGuid);
            }
        }
    }

    /// <summary>An activity inside a card: it acts on the browser that the card with its
    /// ScopeIdentifier holds. With ContinueOnError true its failure does not stop the run.</summary>
    public abstract class NChildActivity : NativeActivity
    {
        public string ScopeIdentifier { get; set; }

        public NActivityVersion Version { get; set; }

        public NChildInteractionMode InteractionMode { get; set; }

        public TargetAnchorable Target { get; set; }

        public InArgument<bool> ContinueOnError { get; set; }

        public object Timeout { get; set; }

        public object DelayAfter { get; set; }

        public object DelayBefore { get; set; }

        public object InUiElement { get; set; }

        public object OutUiElement { get; set; }

        public object InScope { get; set; }

        protected sealed override void Execute(ActivityContext context)
        {
            try
            {
                Act(context, NApplicationCard.Browsers[ScopeIdentifier]);
            }
            catch (Exception) when (context.GetValue(ContinueOnError))
            {
            }
        }

        protected abstract void Act(ActivityContext context, Browser browser);

        protected static Element Find(ActivityContext context, Browser browser, TargetAnchorable target) =>
            TryFind(context, browser, target)
            ?? throw new InvalidOperationException($"{target.FriendlyName} was not found on the page '{browser.Page.Title}'.");

        /// <summary>The first element of the page whose attributes equal all those of the full
        /// selector (check:* aside), when the page's title is the scope's.</summary>
        protected static Element TryFind(ActivityContext context, Browser browser, TargetAnchorable target)
        {
            if (Attributes(context.GetValue(target.ScopeSelectorArgument)).GetValueOrDefault("title") != browser.Page.Title)
                return null;
            var wanted = Attributes(context.GetValue(target.FullSelectorArgument)).Where(a => !a.Key.StartsWith("check:")).ToList();
            return browser.Page.Elements.FirstOrDefault(e => wanted.All(a => e.Attributes.GetValueOrDefault(a.Key) == a.Value));
        }

        static Dictionary<string, string> Attributes(string selector) =>
            Regex.Matches(selector, @"([\w:-]+)='([^']*)'").ToDictionary(m => m.Groups[1].Value, m => WebUtility.HtmlDecode(m.Groups[2].Value));
    }

    /// <summary>Types Text, or SecureText when IsPassword, into the target; SingleLine first empties it.</summary>
    public sealed class NTypeInto : NChildActivity
    {
        public InArgument<bool> ActivateBefore { get; set; }

        public InArgument<NClickMode> ClickBeforeMode { get; set; }

        public InArgument<NEmptyFieldMode> EmptyFieldMode { get; set; }

        public InArgument<string> Text { get; set; }

        public bool IsPassword { get; set; }

        public InArgument<SecureString> SecureText { get; set; }

        public object DelayBetweenKeys { get; set; }

        public object DeselectAfter { get; set; }

        public object VerifyOptions { get; set; }

        public object AlterIfDisabled { get; set; }

        protected override void Act(ActivityContext context, Browser browser)
        {
            var field = Find(context, browser, Target);
            var text = IsPassword ? new NetworkCredential("", context.GetValue(SecureText)).Password : context.GetValue(Text);
            field.Value = context.GetValue(EmptyFieldMode) == NEmptyFieldMode.SingleLine ? text : field.Value + text;
        }
    }

    public sealed class NClick : NChildActivity
    {
        public InArgument<NClickType> ClickType { get; set; }

        public InArgument<NKeyModifiers> KeyModifiers { get; set; }

        public InArgument<NMouseButton> MouseButton { get; set; }

        public object CursorMotionType { get; set; }

        public object VerifyOptions { get; set; }

        public object AlterIfDisabled { get; set; }

        protected override void Act(ActivityContext context, Browser browser) => browser.Click(Find(context, browser, Target));
    }

    /// <summary>Reads the target table into a new DataTable, clicking NextLink while the page has
    /// it, up to MaximumResults rows when that is above 0, and writes the table through DataTable.
    /// The table replaces what DataTable held, as the workflow asks with AppendResults false.</summary>
    public sealed class NExtractData : NChildActivity
    {
        public bool AppendResults { get; set; }

        public InOutArgument<DataTable> DataTable { get; set; }

        public InArgument<string> ExtractDataSettings { get; set; }

        public InArgument<string> ExtractMetadata { get; set; }

        public LimitType LimitExtractionTo { get; set; }

        public InArgument<int> MaximumResults { get; set; }

        public TargetAnchorable NextLink { get; set; }

        public object DelayBetweenPages { get; set; }

        protected override void Act(ActivityContext context, Browser browser)
        {
            // Each column element reads one cell of a row: 'name' from 'attr', and 'name2' from 'attr2'.
            var columns = XElement.Parse(context.GetValue(ExtractMetadata)).Elements("column")
                .SelectMany((column, cell) => new[] { ("name", "attr"), ("name2", "attr2") }
                    .Where(names => column.Attribute(names.Item1) != null)
                    .Select(names => (Name: (string)column.Attribute(names.Item1), Cell: cell, Attr: (string)column.Attribute(names.Item2))))
                .ToList();
            var table = new DataTable();
            foreach (var column in columns)
                table.Columns.Add(column.Name);
            var maximum = context.GetValue(MaximumResults);
            while (true)
            {
                foreach (var cells in Find(context, browser, Target).Rows)
                    if (maximum <= 0 || table.Rows.Count < maximum)
                        table.Rows.Add(columns.Select(c => c.Attr == "text" ? cells[c.Cell].Text : cells[c.Cell].Attributes.GetValueOrDefault(c.Attr)).ToArray<object>());
                var next = maximum > 0 && table.Rows.Count >= maximum ? null : TryFind(context, browser, NextLink);
                if (next == null)
                    break;
                browser.Click(next);
            }
            context.SetValue(DataTable, table);
        }
    }
}
