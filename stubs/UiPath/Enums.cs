// Plain stand-in for the enums of the UI automation activity libraries: only the values that the
// workflow sets.
using System;

namespace UiPath.UIAutomationNext.Enums
{
    public enum NActivityVersion { V3 }

    public enum NAppAttachMode { SingleWindow }

    public enum NAppCloseMode { IfOpenedByAppBrowser }

    public enum NApplicationCardVersion { V2 }

    public enum NBrowserType { Chrome }

    public enum NChildInteractionMode { Simulate }

    public enum NClickMode { Single }

    public enum NClickType { Single }

    public enum NElementVisibility { Interactive }

    // Unset means the field keeps what it held and the text is added to it.
    public enum NEmptyFieldMode { SingleLine = 1 }

    public enum NInteractionMode { DebuggerApi }

    public enum NKeyModifiers { None }

    public enum NMouseButton { Left }

    public enum NPositioningMatchType { None }

    public enum NTargetVersion { V1 }

    public enum NWindowResize { Maximize }

    public enum SelectorStrategy { Full }

    [Flags]
    public enum TargetSearchSteps { Selector = 1, FuzzySelector = 2, Image = 4 }

    public enum TargetType { Element }

    public enum UIElementType { Button, Input, InputPassword, Table, Text }
}

namespace UiPath.UIAutomationNext.Models.ExtractData
{
    public enum LimitType { MaxResults }
}
