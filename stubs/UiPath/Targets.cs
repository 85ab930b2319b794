// Plain stand-in for the targets of the UI automation activity libraries: the properties that the
// workflow sets. The activities find an element by the scope title and the full selector alone.
using System.Activities;
using System.Collections.Generic;
using System.Drawing;
using UiPath.UIAutomationNext.Contracts;
using UiPath.UIAutomationNext.Enums;

namespace UiPath.UIAutomationNext.Contracts
{
    public interface ITarget
    {
    }
}

namespace UiPath.UIAutomationNext
{
    public class Target : ITarget
    {
        public Rectangle DesignTimeRectangle { get; set; }

        public UIElementType ElementType { get; set; }

        public string FriendlyName { get; set; }

        public InArgument<string> FullSelectorArgument { get; set; }

        public InArgument<string> FuzzySelectorArgument { get; set; }

        public string ImageBase64 { get; set; }

        public TargetSearchSteps SearchSteps { get; set; }

        public TargetType TargetType { get; set; }

        public double FuzzyAccuracy { get; set; }

        public int FuzzyMatches { get; set; }

        public bool IsNativeTextCaseSensitive { get; set; }

        public double OCRAccuracy { get; set; }

        public double Accuracy { get; set; }
    }

    public sealed class TargetAnchorable : Target
    {
        public string BrowserURL { get; set; }

        public double DesignTimeScaleFactor { get; set; }

        public string Guid { get; set; }

        public string InformativeScreenshot { get; set; }

        public bool IsResponsive { get; set; }

        public InArgument<string> ScopeSelectorArgument { get; set; }

        public NTargetVersion Version { get; set; }

        public NElementVisibility Visibility { get; set; }

        public List<ITarget> Anchors { get; set; }

        public SelectorStrategy SelectionStrategy { get; set; }

        public NPositioningMatchType PositioningType { get; set; }
    }

    /// <summary>The application that a card opens: here, the browser at Url.</summary>
    public sealed class TargetApp
    {
        public Rectangle Area { get; set; }

        public NBrowserType BrowserType { get; set; }

        public string IconBase64 { get; set; }

        public string InformativeScreenshot { get; set; }

        public InArgument<string> Selector { get; set; }

        public InArgument<string> Url { get; set; }

        public bool IsExactTitleEnabled { get; set; }
    }
}
