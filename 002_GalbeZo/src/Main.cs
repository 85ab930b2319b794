/*
 * Builds, at run time, a UI automation workflow that attaches to a browser window and signs in
 * with a username and a secure password. It then opens the work-item list, scrapes its paged table
 * into a DataTable, logs out and logs the table's row count. The constructor registers the
 * namespaces and assemblies that the Visual Basic expression texts use and installs the
 * compiled-expression root. It then hands GetImplementation to the runtime as a delegate instead
 * of building the activity tree itself. GetImplementation wires target descriptors to activities,
 * nests the activities in a sequence that owns the workflow variables, puts that sequence inside
 * an application card, and wraps the card in an outer sequence. Every activity and sequence passes
 * through Init, which records it in IdRefDictionary under an id string, so that dictionary must
 * exist before the runtime first asks for the implementation.
 */
using System;
using System.Activities;
using System.Activities.Expressions;
using System.Collections.Generic;

namespace GalbeZo
{
    /// <summary>
    /// BrowsableAttribute(true) and CategoryAttribute are standard System.ComponentModel metadata,
    /// so designers and property grids that honour them show this activity and group it under the
    /// category string given here.
    /// </summary>
    [System.ComponentModel.BrowsableAttribute(true)]
    [System.ComponentModel.CategoryAttribute("GalbeZo")]
    public class Main : System.Activities.Activity
    {
        /// <summary>
        /// The tree itself is not built here. Only the Implementation delegate is stored, so
        /// IdRefDictionary being assigned after that delegate is still in time, because
        /// GetImplementation, which fills the dictionary through Init, runs only when the runtime
        /// calls the delegate later.
        /// </summary>
        public Main()
        {
            // These imports are attached to the implementation so the Visual Basic expression
            // texts built in GetImplementation can name types by short or partly qualified names.
            // Examples are the NetworkCredential call, New System.Data.DataTable and the
            // SecureString-typed values. Removing a namespace that such an expression relies on
            // can leave that expression unresolved.
            TextExpression.SetNamespacesForImplementation(this, new System.Collections.Generic.List<string>(new string[] {
                            "System.Activities",
                            "System.Activities.Statements",
                            "System.Activities.Expressions",
                            "System.Activities.Validation",
                            "System.Activities.XamlIntegration",
                            "Microsoft.VisualBasic",
                            "Microsoft.VisualBasic.Activities",
                            "System",
                            "System.Collections",
                            "System.Collections.Generic",
                            "System.Data",
                            "System.Diagnostics",
                            "System.Drawing",
                            "System.IO",
                            "System.Linq",
                            "System.Net.Mail",
                            "System.Xml",
                            "System.Xml.Linq",
                            "UiPath.Core",
                            "UiPath.Core.Activities",
                            "System.Windows.Markup",
                            "GlobalVariablesNamespace",
                            "GlobalConstantsNamespace",
                            "UiPath.UIAutomationNext.Enums",
                            "UiPath.UIAutomationCore.Contracts",
                            "System.Collections.ObjectModel",
                            "UiPath.UIAutomationNext.Activities",
                            "UiPath.Platform.ObjectLibrary",
                            "UiPath.Shared.Activities",
                            "System.Security",
                            "System.ComponentModel",
                            "System.Reflection",
                            "UiPath.UIAutomationNext.Models.ExtractData",
                            "System.Runtime.Serialization",
                            "System.Xml.Serialization"}));

            // Each entry wraps an AssemblyName built from a simple name only, with no version,
            // culture or key token. The list tells the expression machinery which assemblies the
            // expression texts may load types from, alongside the namespace list set just above.
            TextExpression.SetReferencesForImplementation(this, new System.Collections.Generic.List<AssemblyReference>(new AssemblyReference[] {
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.Activities")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("Microsoft.VisualBasic")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("mscorlib")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.Data")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.Drawing")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.Core")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.Xml")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.Xml.Linq")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("PresentationFramework")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("WindowsBase")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("PresentationCore")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.Xaml")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("UiPath.System.Activities")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("UiPath.UiAutomation.Activities")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.Data.DataSetExtensions")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("UiPath.Studio.Constants")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("UiPath.UIAutomationNext")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("UiPath.UIAutomationCore")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.Private.CoreLib")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.ObjectModel")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("UiPath.UIAutomationNext.Activities")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("UiPath.Platform")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("UiPath.OCR.Activities")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.Security.Permissions")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.Runtime.InteropServices")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.ComponentModel.EventBasedAsync")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.ComponentModel.TypeConverter")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("Microsoft.Win32.Primitives")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.ComponentModel")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.ComponentModel.Primitives")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.Console")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.Configuration.ConfigurationManager")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.Memory")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.Private.Uri")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.Reflection.DispatchProxy")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.Reflection.TypeExtensions")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.Reflection.Metadata")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("UiPath.Workflow")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.Private.ServiceModel")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.Runtime.Serialization.Formatters")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.Private.DataContractSerialization")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.Runtime.Serialization.Primitives")},
                            new AssemblyReference() {AssemblyName = new System.Reflection.AssemblyName("System.Private.Xml")}}));
            // Implementation is a Func<Activity>, so assigning the method group defers all
            // construction. Each call to GetImplementation creates a fresh set of activity, target
            // and argument objects rather than reusing earlier ones.
            this.Implementation = GetImplementation;
            // Registers a Main_Expressions instance, built with this activity, as the
            // compiled-expression root for the implementation. The runtime consults it for the
            // Visual Basic expressions created in GetImplementation, so expression texts edited
            // there and this object need to stay consistent.
            System.Activities.Expressions.CompiledExpressionInvoker.SetCompiledExpressionRootForImplementation(this, new Namespace_56b6.Main_Expressions(this));
            // Starts empty and is filled only by Init. Keys are the activity objects themselves,
            // so two distinct objects with the same display name still get separate entries.
            this.IdRefDictionary = new System.Collections.Generic.Dictionary<object, string>();
        }
        
        /// <summary>
        /// Works bottom-up: string constants and empty InArgument holders first, then target
        /// descriptors, then the variables, then the activities that reference targets and
        /// variables. It then builds the Do sequence, the ActivityAction body, the application card
        /// and finally the outer sequence it returns. An object must be fully configured before the
        /// Init call that registers it. Because each call creates new objects, a second call
        /// registers new keys rather than clashing with earlier ones.
        /// </summary>
        private System.Activities.Activity GetImplementation()
        {
            const string DisplayName1 = "Literal<NAppCloseMode>";
            const string DisplayName2 = "Use Browser Chrome: ACME System 1 - Log In";
            // This one string is assigned as ScopeIdentifier to each child UI activity and as
            // ScopeGuid on the application card, which pairs those activities with the card that
            // hosts them. Changing it in one place only breaks that pairing.
            const string ScopeIdentifier1 = "b9fad9ea-24d7-4bb7-9757-fb872dfe1b3f";
            // The card's body is an ActivityAction<object>. Its single delegate argument is named
            // from Name1 before the handler sequence is attached further down.
            System.Activities.ActivityAction<object> Body1 = new System.Activities.ActivityAction<object>();
            System.Activities.DelegateInArgument<object> argument1 = new System.Activities.DelegateInArgument<object>();
            const string Name1 = "WSSessionData";
            const string DisplayName5 = "Type Into Username";
            // Used twice, as the username variable's Name and as the expression text that feeds
            // TypeIntoUsername.Text. The two must stay identical for the expression to bind to the
            // variable.
            const string Name3 = "username";
            const string BrowserURL1 = "https://acme-test.uipath.com/login";
            const string FriendlyName1 = "'INPUT email'";
            // The InArgument holders are created empty and their Expression is filled after they
            // are handed to a target. That works because the target keeps a reference to the same
            // object, not a copy of its value.
            System.Activities.InArgument<string> FullSelectorArgument1 = new System.Activities.InArgument<string>();
            System.Activities.InArgument<string> FuzzySelectorArgument1 = new System.Activities.InArgument<string>();
            System.Activities.InArgument<string> ScopeSelectorArgument1 = new System.Activities.InArgument<string>();
            const string Guid1 = "f6230ea9-83e9-406c-9753-33db03843209";
            const string InformativeScreenshot1 = "8e0a260299b1f5a3c057de707c7a18a6.png";
            // Window-level selector matching by process name and window title. It is reused as the
            // scope selector for the three login-page targets and as TargetApp1.Selector, so these
            // four places must agree if the login page title changes.
            const string Selector3 = "<html app='chrome.exe' title='ACME System 1 - Log In' />";
            const string FriendlyName2 = "'Email'";
            System.Activities.InArgument<string> FullSelectorArgument2 = new System.Activities.InArgument<string>();
            System.Activities.InArgument<string> FuzzySelectorArgument2 = new System.Activities.InArgument<string>();
            const string DisplayName8 = "Type Into 'Password'";
            const string FriendlyName3 = "'INPUT password'";
            System.Activities.InArgument<string> FullSelectorArgument3 = new System.Activities.InArgument<string>();
            System.Activities.InArgument<string> FuzzySelectorArgument3 = new System.Activities.InArgument<string>();
            const string Guid2 = "da91a0ba-239e-46fa-91cd-b99bd7805a2f";
            const string InformativeScreenshot2 = "9133cf5e460a7271a2f6cd6d7ce68771.png";
            const string FriendlyName4 = "'Password'";
            System.Activities.InArgument<string> FullSelectorArgument4 = new System.Activities.InArgument<string>();
            System.Activities.InArgument<string> FuzzySelectorArgument4 = new System.Activities.InArgument<string>();
            // Like Name3, this string is both the password variable's Name and the expression text
            // read by TypeIntoPassword.SecureText.
            const string Name4 = "password";
            const string DisplayName11 = "Click 'Login'";
            const string FriendlyName5 = "'Login'";
            System.Activities.InArgument<string> FullSelectorArgument5 = new System.Activities.InArgument<string>();
            System.Activities.InArgument<string> FuzzySelectorArgument5 = new System.Activities.InArgument<string>();
            const string Guid3 = "9f36d9a6-e9e0-4d91-9c70-c0f8b8607a70";
            const string InformativeScreenshot3 = "c478f6a62a26196236b07d0306084c0c.png";
            const string DisplayName14 = "Click 'Work Items'";
            const string FriendlyName8 = "'Work Items'";
            System.Activities.InArgument<string> FullSelectorArgument7 = new System.Activities.InArgument<string>();
            System.Activities.InArgument<string> FuzzySelectorArgument7 = new System.Activities.InArgument<string>();
            const string Guid4 = "785afbce-3271-4ce8-9260-e42d08828803";
            const string InformativeScreenshot4 = "bc2b8a03355a523cef17ce9f302fce4a.png";
            // Scope selector for the Work Items button only. Its title differs from the login one,
            // so that target is looked for in the window whose title matches after the login click
            // has taken effect.
            const string Selector1 = "<html app='chrome.exe' title='ACME System 1 - Dashboard' />";
            // Shared name for the DataTable variable, the extraction's InOut reference and the
            // prefix of the logged expression Text1. Renaming it means changing all three
            // together.
            const string Name2 = "dt_ExtractWI";
            const string DisplayName16 = "Extract Work Items";
            // Describes seven data columns with ReferenceIdx 0 through 6, in the order Actions,
            // Actions Url, WIID, Description, Type, Status, Date, followed by a DataNextLink
            // entry. Column names here must match the names produced by ExtractMetadata, or the
            // mapping between the two breaks.
            const string ExtractDataSettings = "<Table xmlns:xsi='http://www.w3.org/2001/XMLSchema-instance' xmlns:xsd='http://www.w3.org/2001/XMLSchema' Type='Table'>\n\t<Column xsi:type='DataColumn' Name='Actions' ReferenceName='Actions' ReferenceIdx='0'>\n\t\t<IsExtra>false</IsExtra>\n\t\t<CanExtractSimilar>false</CanExtractSimilar>\n\t\t<Format xsi:type='TextColumnFormat' />\n\t</Column>\n\t<Column xsi:type='DataColumn' Name='Actions Url' ReferenceName='Actions Url' ReferenceIdx='1'>\n\t\t<IsExtra>false</IsExtra>\n\t\t<CanExtractSimilar>false</CanExtractSimilar>\n\t\t<Format xsi:type='TextColumnFormat' />\n\t</Column>\n\t<Column xsi:type='DataColumn' Name='WIID' ReferenceName='WIID' ReferenceIdx='2'>\n\t\t<IsExtra>false</IsExtra>\n\t\t<CanExtractSimilar>false</CanExtractSimilar>\n\t\t<Format xsi:type='TextColumnFormat' />\n\t</Column>\n\t<Column xsi:type='DataColumn' Name='Description' ReferenceName='Description' ReferenceIdx='3'>\n\t\t<IsExtra>false</IsExtra>\n\t\t<CanExtractSimilar>false</CanExtractSimilar>\n\t\t<Format xsi:type='TextColumnFormat' />\n\t</Column>\n\t<Column xsi:type='DataColumn' Name='Type' ReferenceName='Type' ReferenceIdx='4'>\n\t\t<IsExtra>false</IsExtra>\n\t\t<CanExtractSimilar>false</CanExtractSimilar>\n\t\t<Format xsi:type='TextColumnFormat' />\n\t</Column>\n\t<Column xsi:type='DataColumn' Name='Status' ReferenceName='Status' ReferenceIdx='5'>\n\t\t<IsExtra>false</IsExtra>\n\t\t<CanExtractSimilar>false</CanExtractSimilar>\n\t\t<Format xsi:type='TextColumnFormat' />\n\t</Column>\n\t<Column xsi:type='DataColumn' Name='Date' ReferenceName='Date' ReferenceIdx='6'>\n\t\t<IsExtra>false</IsExtra>\n\t\t<CanExtractSimilar>false</CanExtractSimilar>\n\t\t<Format xsi:type='TextColumnFormat' />\n\t</Column>\n\t<Column xsi:type='DataNextLink' />\n</Table>";
            // Six column elements produce seven output names. The first element reads the cell's
            // text into 'Actions' and, through name2 and attr2, its href into 'Actions Url', which
            // lines up with ReferenceIdx 0 and 1 in ExtractDataSettings. Each remaining element
            // takes only the text of one cell, giving WIID through Date at indices 2 to 6.
            const string ExtractMetadata = "<extract-table get_columns_name='1' get_empty_columns='1' columns_name_source='Longest'><column name='Actions' attr='text' name2='Actions Url' attr2='href' /><column name='WIID' attr='text' /><column name='Description' attr='text' /><column name='Type' attr='text' /><column name='Status' attr='text' /><column name='Date' attr='text' /></extract-table>";
            const string BrowserURL2 = "https://acme-test.uipath.com/work-items";
            const string FriendlyName9 = "'>'";
            System.Activities.InArgument<string> FullSelectorArgument9 = new System.Activities.InArgument<string>();
            System.Activities.InArgument<string> FuzzySelectorArgument9 = new System.Activities.InArgument<string>();
            const string Guid5 = "ea883c60-4efe-4851-a9a4-8a7da5c154d1";
            // Scope selector for the Next link, the table and the Log Out link. All three are
            // searched in the window whose title matches this one.
            const string Selector2 = "<html app='chrome.exe' title='ACME System 1 - Work Items' />";
            const string FriendlyName10 = "'Actions WIID'";
            System.Activities.InArgument<string> FullSelectorArgument10 = new System.Activities.InArgument<string>();
            const string Guid6 = "aeae3b8f-54ad-477f-9f1d-05e029aac050";
            const string InformativeScreenshot5 = "ddfbc78754d9759ece59e2fb5ba88f66.png";
            const string DisplayName20 = "Click 'Log Out'";
            const string FriendlyName11 = "'Log Out'";
            System.Activities.InArgument<string> FullSelectorArgument11 = new System.Activities.InArgument<string>();
            System.Activities.InArgument<string> FuzzySelectorArgument11 = new System.Activities.InArgument<string>();
            const string Guid7 = "a87ae084-a388-48cd-bb99-d68baa3c80f3";
            const string InformativeScreenshot6 = "4541d0e9ba8319772a91cdc9d4576d69.png";
            const string DisplayName21 = "Log Work Items Count";
            // Visual Basic expression text evaluated when the log step runs. It reads RowCount
            // from the DataTable variable named by Name2, so it depends on that variable being in
            // scope in the same sequence.
            const string Text1 = "dt_ExtractWI.RowCount";
            // The three workflow variables are declared here but get their names, defaults and
            // modifiers later, just before they are added to the Do sequence.
            System.Activities.Variable<string> Variable1 = new System.Activities.Variable<string>();
            // Literal default for the username variable, typed as a plain string because
            // NTypeInto.Text takes a string.
            const string Default1 = "robot.user@mail.example";
            System.Activities.Variable<System.Security.SecureString> Variable2 = new System.Activities.Variable<System.Security.SecureString>();
            // Visual Basic expression that builds a NetworkCredential and reads its
            // SecurePassword. The password variable therefore starts out as a SecureString, which
            // is the type TypeIntoPassword.SecureText expects. The escaped quotes become Visual
            // Basic string literals inside the expression text.
            const string ExpressionText1 = "new System.Net.NetworkCredential(\"\", \"<password>\").SecurePassword";
            const string DisplayName23 = "VisualBasicValue<SecureString>";
            System.Activities.Variable<System.Data.DataTable> Variable3 = new System.Activities.Variable<System.Data.DataTable>();
            // Gives the table variable a new, empty DataTable as its default, so the log
            // expression has an object to read RowCount from even if nothing is written into the
            // variable.
            const string ExpressionText2 = "New System.Data.DataTable";
            const string DisplayName24 = "VisualBasicValue<DataTable>";
            const string DisplayName25 = "Do";
            const string DisplayName26 = "ActivityAction`1";
            const string InformativeScreenshot7 = "da8f53d9dfe4f3665dcbd21528f50455.jpg";
            const string DisplayName27 = "Main Sequence";
            // The delegate argument must be named and attached to Body1 before Body1 is placed on
            // the card. Name1 is the only place this argument name is set.
            argument1.Name = Name1;
            Body1.Argument = argument1;

            // Target for the email input on the login page. It is located by fuzzy selector and
            // image, with the 'Email' label in Target2 attached as its anchor.
            UiPath.UIAutomationNext.TargetAnchorable Target1 = new UiPath.UIAutomationNext.TargetAnchorable();
            Target1.BrowserURL = BrowserURL1;
            // TypeDescriptor.GetConverter(typeof(Rectangle)) returns the Rectangle converter,
            // which parses "x, y, width, height". "468, 376, 485, 34" becomes X=468, Y=376,
            // Width=485, Height=34, the element's box at design time with scale factor 1.
            Target1.DesignTimeRectangle = ((System.Drawing.Rectangle)(System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Drawing.Rectangle)).ConvertFrom("468, 376, 485, 34")));
            Target1.DesignTimeScaleFactor = 1D;
            Target1.ElementType = UiPath.UIAutomationNext.Enums.UIElementType.Input;
            Target1.FriendlyName = FriendlyName1;
            Target1.FullSelectorArgument = FullSelectorArgument1;
            // The full selector names only the id and tag. The fuzzy selector set next adds type,
            // class and aaname, so the two describe the same input at different levels of detail.
            // The trailing space inside class='form-control ' is part of the literal value.
            FullSelectorArgument1.Expression = new System.Activities.Expressions.Literal<string>() {Value = "<webctrl id=\'email\' tag=\'INPUT\' />", Result = null, DisplayName = "Literal<String>"};
            // EvaluationOrder is set to -1 on every argument built in this method. The same
            // pattern is repeated for each selector and literal argument below.
            FullSelectorArgument1.EvaluationOrder = -1;
            Target1.FuzzySelectorArgument = FuzzySelectorArgument1;
            FuzzySelectorArgument1.Expression = new System.Activities.Expressions.Literal<string>() {Value = "<webctrl id=\'email\' tag=\'INPUT\' type=\'email\' class=\'form-control \' aaname=\'Email:\' />", Result = null, DisplayName = "Literal<String>"};
            FuzzySelectorArgument1.EvaluationOrder = -1;
            Target1.Guid = Guid1;
            // Embedded image data that goes with the Image flag in SearchSteps. It is stored as
            // text and left as is.
            Target1.ImageBase64 = "iVBORw0KGgoAAAANSUhEUgAAAekAAAAmCAYAAADgB2NCAAAAAXNSR0IArs4c6QAAAARnQU1BAACxjwv8YQUAAAAJcEhZcwAADsMAAA7DAcdvqGQAAAMtSURBVHhe7d07UttgGEbhf7Vp2Ap7yVCmSBoqNhAuIUNiMBDb+IbBF12+6BBEPEMDBdZfnGfmZRhb1GckWyItizoW6ypmqyrGj1UMFmXc3pfRnxdxNSuiNy3iN5v83y/nnHPOvWvbHaWr9JXO0lu6S3/pMD2my/Q58ct0WcXooYyb5qDL5g8uxkWc323ibLSJ0+EmTgbrON7ad+ecc869a9sdpav0lc7SW7pLf+kwPabL9DlRbF64bkp+1FvG/uEk9g4G8enzH+ecc87tYHSX/tJhekyX6XPi1Jpy8wYHfTmexM1wHOOxc84553Yxukt/6TA9psv0OXENnFNsCs4B8/k81ut1VFXlnHPOuR2M7tJfOkyP6TJ9TnxYzbVw6j2czKMsy6jrOiRJ0m7QXfpLh+kxXabPqd/Umg+tuSa+Wq0MtCRJHaC/dJge02X6nPj6N98u40VOuSVJUjfoMD2my/Q5cZ/WydBIS5LUtTbSdJk+J26o5n4tIy1JUrdeIt10mT4nnnzCjdVGWpKkbrWRpsv02UhLkpSJV5HmeaI8rsxIS5LUrTbSdJk+G2lJkjJhpCVJypSRliQpU0ZakqRMGWlJkjJlpCVJypSRliQpU0ZakqRMGWlJkjJlpCVJypSRliQpU0ZakqRMGWlJkjL1KtL+q0pJkvLQRtr/Jy1JUmZeR3paxImRliSpc22k6TJ9Tj0iPdwYaUmSOvYS6abL9DldzYo4GxlpSZK61kaaLtPn1G9+nN8ZaUmSutZGmi7T53R7X8bFuIi9g0E8rsvnwyRJ0q7RYXpMl+lzGizKuGxqvX84ia8/FlHX9fOhkiRpV+gvHabHdJk+p/FjFTdNrY96y6d6f/v5EMvCUEuStCt0l/7SYXpMl+lzmq2qGD2UcT0vnt6g4BzENXHnnHPOffzoLv2lw/SYLtPntFhXMV3+CzXl5hSba+F8aM23y06Hm6f7tbixuh2PK3POOefc27fdUbpKX+ksvaW79JcO02O6TJ8Tp9j8QrE5teYaOB9W95uS8/Vv7tPihmqefNKO54k655xz7u3b7ihdpa90lt7SXfpLh+kxXV4WdfwF+PP5mJokkYwAAAAASUVORK5CYII=";
            Target1.InformativeScreenshot = InformativeScreenshot1;
            // Target1 is the only target here with IsResponsive set to true. Every other target
            // sets it to false.
            Target1.IsResponsive = true;
            // Target1 receives its scope selector through the holder declared at the top of the
            // method. The later login targets build an equivalent InArgument inline with the same
            // Selector3 literal.
            Target1.ScopeSelectorArgument = ScopeSelectorArgument1;
            ScopeSelectorArgument1.Expression = new System.Activities.Expressions.Literal<string>() {Value = Selector3, Result = null, DisplayName = "Literal<String>"};
            ScopeSelectorArgument1.EvaluationOrder = -1;
            // The two TargetSearchSteps flags are OR-ed, so both the fuzzy selector step and the
            // image step are enabled for this target. Target9 enables only Selector, and Target10
            // only FuzzySelector.
            Target1.SearchSteps = UiPath.UIAutomationNext.Enums.TargetSearchSteps.FuzzySelector | UiPath.UIAutomationNext.Enums.TargetSearchSteps.Image;
            Target1.Version = UiPath.UIAutomationNext.Enums.NTargetVersion.V1;
            Target1.Visibility = UiPath.UIAutomationNext.Enums.NElementVisibility.Interactive;
            // Plain Target, not TargetAnchorable, for the 'Email' label. It becomes Target1's only
            // anchor below and has no Guid, URL or scope selector of its own.
            UiPath.UIAutomationNext.Target Target2 = new UiPath.UIAutomationNext.Target();
            Target2.DesignTimeRectangle = ((System.Drawing.Rectangle)(System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Drawing.Rectangle)).ConvertFrom("468, 351, 42, 20")));
            Target2.ElementType = UiPath.UIAutomationNext.Enums.UIElementType.Text;
            Target2.FriendlyName = FriendlyName2;
            Target2.FullSelectorArgument = FullSelectorArgument2;
            FullSelectorArgument2.Expression = new System.Activities.Expressions.Literal<string>() {Value = "<webctrl tag=\'LABEL\' />", Result = null, DisplayName = "Literal<String>"};
            FullSelectorArgument2.EvaluationOrder = -1;
            Target2.FuzzySelectorArgument = FuzzySelectorArgument2;
            // The anchor's fuzzy selector keeps empty type and class attributes and checks
            // innerText 'Email:', while its full selector names only the LABEL tag.
            FuzzySelectorArgument2.Expression = new System.Activities.Expressions.Literal<string>() {Value = "<webctrl tag=\'LABEL\' type=\'\' class=\'\' aaname=\'Email:\' check:innerText=\'Email:\' />", Result = null, DisplayName = "Literal<String>"};
            FuzzySelectorArgument2.EvaluationOrder = -1;
            Target2.ImageBase64 = "iVBORw0KGgoAAAANSUhEUgAAAC4AAAAYCAYAAACFms+HAAAAAXNSR0IArs4c6QAAAARnQU1BAACxjwv8YQUAAAAJcEhZcwAADsMAAA7DAcdvqGQAAAEjSURBVFhH7ZNbDoIwEEW7J9Zlt0LcCazEsAwTfnxEVMRxKlxsR6oEEDDhJsfYdugcS1X0p1nEx84iPnYW8bFjiScUBgEFHnScVnXDJo21s78c+zK5uEwP8ZC/+ZJStDI1mqI4FD8Ka+97QKZmFXG1u+Y98U3VZ+1adRSXaNJyHo3QWOAT7SHeBJ/w1tS8xLFxsq5qcIpoZJ2qEyHyVdyTjuIYNzTaRqTNM1Ic82B48ZZ3vK24fNW/O/FhxXGVwk25jPqRrgrzbNRd/I224v3+nExHcXdf8xz2KN/sAOL/la/i95niiNcL/DF3FOPIFha3TxTTomxhCOU8AFfAi3NCsVMtawQvPGk453fKLE7XeaGMNIQheLwUdGD255JdE9mUFPQAY0uAC7N8zm0AAAAASUVORK5CYII=";
            Target2.SearchSteps = UiPath.UIAutomationNext.Enums.TargetSearchSteps.FuzzySelector | UiPath.UIAutomationNext.Enums.TargetSearchSteps.Image;
            Target2.TargetType = UiPath.UIAutomationNext.Enums.TargetType.Element;
            // FuzzyAccuracy 0.5, FuzzyMatches 100, OCRAccuracy 0.7 and Accuracy 0.8 are set to the
            // same values on every target and anchor in this method. Changing one target's value
            // makes it differ from the rest.
            Target2.FuzzyAccuracy = 0.5D;
            Target2.FuzzyMatches = 100;
            Target2.IsNativeTextCaseSensitive = false;
            Target2.OCRAccuracy = 0.7D;
            Target2.Accuracy = 0.8D;
            // The anchor list must be assigned after Target2 is fully configured. Target1 and
            // Target3 each get a one-element list, and Target5 and the later targets get none.
            Target1.Anchors = new System.Collections.Generic.List<UiPath.UIAutomationNext.Contracts.ITarget>() { Target2 };
            Target1.SelectionStrategy = UiPath.UIAutomationNext.Enums.SelectorStrategy.Full;
            Target1.PositioningType = UiPath.UIAutomationNext.Enums.NPositioningMatchType.None;
            Target1.TargetType = UiPath.UIAutomationNext.Enums.TargetType.Element;
            Target1.FuzzyAccuracy = 0.5D;
            Target1.FuzzyMatches = 100;
            Target1.IsNativeTextCaseSensitive = false;
            Target1.OCRAccuracy = 0.7D;
            Target1.Accuracy = 0.8D;

            // Target for the password input, built like Target1 but with ElementType InputPassword
            // and the 'Password' label in Target4 as its anchor.
            UiPath.UIAutomationNext.TargetAnchorable Target3 = new UiPath.UIAutomationNext.TargetAnchorable();
            Target3.BrowserURL = BrowserURL1;
            // "468, 450, 485, 34" puts this box 74 pixels below the email input's box at Y=376,
            // with the same X and size.
            Target3.DesignTimeRectangle = ((System.Drawing.Rectangle)(System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Drawing.Rectangle)).ConvertFrom("468, 450, 485, 34")));
            Target3.DesignTimeScaleFactor = 1D;
            Target3.ElementType = UiPath.UIAutomationNext.Enums.UIElementType.InputPassword;
            Target3.FriendlyName = FriendlyName3;
            Target3.FullSelectorArgument = FullSelectorArgument3;
            FullSelectorArgument3.Expression = new System.Activities.Expressions.Literal<string>() {Value = "<webctrl id=\'password\' tag=\'INPUT\' />", Result = null, DisplayName = "Literal<String>"};
            FullSelectorArgument3.EvaluationOrder = -1;
            Target3.FuzzySelectorArgument = FuzzySelectorArgument3;
            FuzzySelectorArgument3.Expression = new System.Activities.Expressions.Literal<string>() {Value = "<webctrl id=\'password\' tag=\'INPUT\' type=\'password\' class=\'form-control \' aaname=\'Password:\' />", Result = null, DisplayName = "Literal<String>"};
            FuzzySelectorArgument3.EvaluationOrder = -1;
            Target3.Guid = Guid2;
            Target3.ImageBase64 = "iVBORw0KGgoAAAANSUhEUgAAAekAAAAmCAYAAADgB2NCAAAAAXNSR0IArs4c6QAAAARnQU1BAACxjwv8YQUAAAAJcEhZcwAADsMAAA7DAcdvqGQAAAGDSURBVHhe7dgxisJQGIXR2f/aJCtIZyGCiAgBxZg33CEJWkxp/Itz4BZ5ef1H8tMAgJJEGgCKeov0MAyt7/vWdV3b7XZmZma2wdLd9DcdfrVGOi9yab/ft9Pp1M7ns5mZmW2wdDf9TYdfQ71GOgXPhev12u73e3s+n2ZmZrbB0t30Nx1OjxdrpFPvy+XSxnFs0zTNpwDAp6W76W86nB4v1kjnn/jtdhNoAPiC9DcdTo8Xb5HOJzcA8B3psEgDQEEiDQBFiTQAFCXSAFCUSANAUSINAEWJNAAUJdIAUJRIA0BRIg0ARYk0ABQl0gBQlEgDQFEiDQBFiTQAFCXSAFCUSANAUSINAEWJNAAUJdIAUJRIA0BRIg0ARYk0ABQl0gBQ1L+R7rquPR6P+QkA2Fo6nB4v1kj3fd8Oh0Obpmk+AQC2kv6mw+nxYo30MAx/9T4ej20cx/kUAPi0dDf9TYfT48Ua6ciLFDyX8k/czMzMPr90N/19DXS8RRoAqEOkAaCk1n4BOGRylpSr+hAAAAAASUVORK5CYII=";
            Target3.InformativeScreenshot = InformativeScreenshot2;
            Target3.IsResponsive = false;
            // Inline InArgument with the same Selector3 literal as Target1's holder. The effect is
            // the same, only the construction differs.
            Target3.ScopeSelectorArgument = new System.Activities.InArgument<string>() {Expression = new System.Activities.Expressions.Literal<string>() {Value = Selector3, Result = null, DisplayName = "Literal<String>"}, EvaluationOrder = -1};
            Target3.SearchSteps = UiPath.UIAutomationNext.Enums.TargetSearchSteps.FuzzySelector | UiPath.UIAutomationNext.Enums.TargetSearchSteps.Image;
            Target3.Version = UiPath.UIAutomationNext.Enums.NTargetVersion.V1;
            Target3.Visibility = UiPath.UIAutomationNext.Enums.NElementVisibility.Interactive;
            // Anchor for the password input, matched by its aaname 'Password:' and LABEL tag, with
            // innerText checked in the fuzzy form.
            UiPath.UIAutomationNext.Target Target4 = new UiPath.UIAutomationNext.Target();
            Target4.DesignTimeRectangle = ((System.Drawing.Rectangle)(System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Drawing.Rectangle)).ConvertFrom("468, 425, 71, 20")));
            Target4.ElementType = UiPath.UIAutomationNext.Enums.UIElementType.Text;
            Target4.FriendlyName = FriendlyName4;
            Target4.FullSelectorArgument = FullSelectorArgument4;
            // The split string concatenates to "Literal<String>", the same display name used on
            // the other literal arguments.
            FullSelectorArgument4.Expression = new System.Activities.Expressions.Literal<string>() {Value = "<webctrl aaname=\'Password:\' tag=\'LABEL\' />", Result = null, DisplayName = "Literal<" +
                    "String>"};
            FullSelectorArgument4.EvaluationOrder = -1;
            Target4.FuzzySelectorArgument = FuzzySelectorArgument4;
            FuzzySelectorArgument4.Expression = new System.Activities.Expressions.Literal<string>() {Value = "<webctrl aaname=\'Password:\' tag=\'LABEL\' type=\'\' class=\'\' check:innerText=\'Password:\' />", Result = null, DisplayName = "Literal<String>"};
            FuzzySelectorArgument4.EvaluationOrder = -1;
            Target4.ImageBase64 = "iVBORw0KGgoAAAANSUhEUgAAAEsAAAAYCAYAAACyVACzAAAAAXNSR0IArs4c6QAAAARnQU1BAACxjwv8YQUAAAAJcEhZcwAADsMAAA7DAcdvqGQAAAGtSURBVFhH7ZTtjcMgDIZvp8xVVkHZJJkkyhiVsgMXCq9xDJT4TiedKr+Sf7T+fiB8BdNtGSyFDJZCBkshg6WQwVLIYCnEYO3BT1OYGubWI8d8oo6wPOKe/iTwXrdgRftcYL+CJZI2n4DN+LeG6rfsikI87LGc4zB1/XX/fU4x5aByDHKeS3CoE41mTEK+n9Ez1T5WRzlu3WtY1c5JSlg4BWk5Rw4PQ9OBPy3nwvKMv1gvwMmzvOD1arHDASyy2EceFtmPYLXtcntIWCgviAVEE9LI34WRFuEw61tX4GJWgkX9SgzlUR9xSRq6BasF6npqjduQrSwTNfBzmBkcPiG/ITcu9f4rQE3MWOZv5fG67zX+DC9CYQkHvyEBXr5bXX8Z3L8WPWfJAN0JrdzKzoL/ChZOnpZDjoQF9WBCtZ8/vqkPYpLJT6zczBInYwqsEkN5eJ/+DFZleVlqLAxwR/4o1kPekMtsvVlYrRrWqd4MvDZixNuq/AzFybO3pT4pmKg38tMcbEnkcKhREphYrgnr1HWHJd82FSzTSAZLIYOlkMFSyGApZLAUMli3FcI3T05eVOibXGYAAAAASUVORK5CYII=";
            Target4.SearchSteps = UiPath.UIAutomationNext.Enums.TargetSearchSteps.FuzzySelector | UiPath.UIAutomationNext.Enums.TargetSearchSteps.Image;
            Target4.TargetType = UiPath.UIAutomationNext.Enums.TargetType.Element;
            Target4.FuzzyAccuracy = 0.5D;
            Target4.FuzzyMatches = 100;
            Target4.IsNativeTextCaseSensitive = false;
            Target4.OCRAccuracy = 0.7D;
            Target4.Accuracy = 0.8D;
            // Assigned only after Target4 is complete, mirroring how Target2 is attached to
            // Target1.
            Target3.Anchors = new System.Collections.Generic.List<UiPath.UIAutomationNext.Contracts.ITarget>() { Target4 };
            Target3.SelectionStrategy = UiPath.UIAutomationNext.Enums.SelectorStrategy.Full;
            Target3.PositioningType = UiPath.UIAutomationNext.Enums.NPositioningMatchType.None;
            Target3.TargetType = UiPath.UIAutomationNext.Enums.TargetType.Element;
            Target3.FuzzyAccuracy = 0.5D;
            Target3.FuzzyMatches = 100;
            Target3.IsNativeTextCaseSensitive = false;
            Target3.OCRAccuracy = 0.7D;
            Target3.Accuracy = 0.8D;

            // Target for the submit button on the login page. Unlike the two inputs it has no
            // anchors and relies on the fuzzy selector and image alone.
            UiPath.UIAutomationNext.TargetAnchorable Target5 = new UiPath.UIAutomationNext.TargetAnchorable();
            Target5.BrowserURL = BrowserURL1;
            // "468, 540, 60, 34" gives a 60 by 34 box at X=468, Y=540, below both inputs.
            Target5.DesignTimeRectangle = ((System.Drawing.Rectangle)(System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Drawing.Rectangle)).ConvertFrom("468, 540, 60, 34")));
            Target5.DesignTimeScaleFactor = 1D;
            Target5.ElementType = UiPath.UIAutomationNext.Enums.UIElementType.Button;
            Target5.FriendlyName = FriendlyName5;
            Target5.FullSelectorArgument = FullSelectorArgument5;
            // The split Literal display name again concatenates to "Literal<String>".
            FullSelectorArgument5.Expression = new System.Activities.Expressions.Literal<string>() {Value = "<webctrl tag=\'BUTTON\' type=\'submit\' />", Result = null, DisplayName = "Literal<Stri" +
                    "ng>"};
            FullSelectorArgument5.EvaluationOrder = -1;
            Target5.FuzzySelectorArgument = FuzzySelectorArgument5;
            // The aaname value keeps the whitespace around 'Login' as part of the literal, while
            // check:innerText uses the bare word. Editing those spaces changes the attribute value
            // that is written here.
            FuzzySelectorArgument5.Expression = new System.Activities.Expressions.Literal<string>() {Value = "<webctrl tag='BUTTON' type='submit' class='btn btn-primary' aaname='                             Login                         ' check:innerText='Login' />", Result = null, DisplayName = "Literal<String>"};
            FuzzySelectorArgument5.EvaluationOrder = -1;
            Target5.Guid = Guid3;
            Target5.ImageBase64 = "iVBORw0KGgoAAAANSUhEUgAAAEAAAAAmCAYAAAB0xJ2ZAAAAAXNSR0IArs4c6QAAAARnQU1BAACxjwv8YQUAAAAJcEhZcwAADsMAAA7DAcdvqGQAAAGbSURBVGhD7Zm9TsMwFIV5IiTIG7EjsTDAS1TiGRArXQoLT1B1RZ3SgW5VuqRDpS4XH//FjhxEaWoS+x7pKE2vk9zzxU6GXFDmYgB6K/X5taWbpw+6vnuhy9vnpIxMyIaMriwAFDDo6v6Vioc3Kh7f07LIhGzI6EKwAEBHhg8dnJCREVmNLACQSfLOty0yIquRBYB1EjwgQSOrEQPQWwbAABgAAwgOTtEMoD8AS5rviVaLUO10Tzeisc06WDvFowFwLkcGsKaVvgZUl0uvLu+yVl1Wcqw5nzsDJuVB/K7k9Yza5/qtIwJQ4ZtG/X0ZinY01eMNjE4ATq1Y7MTegeYzvX+EowGQTe8rmrj/y8YROnDsrKJaVDsBeOdSMLuu/ZOjAXADWMuQAIAA7Tvoh2IAYweQ/RIwTfb2EBwqgJCaxlSjRu1XlwkNqddgsyxGAKBvI9TfXm3HeCAA1OxxZ0TwmXEGD2cG6IeeVYTw8HAA/JMZAANgADo1A2gAZP9pLPuPo9l/HodQAB0MwjpJyciEbG54yAOQozIHQPQNSRfxXI0iNwAAAAAASUVORK5CYII=";
            Target5.InformativeScreenshot = InformativeScreenshot3;
            Target5.IsResponsive = false;
            Target5.ScopeSelectorArgument = new System.Activities.InArgument<string>() {Expression = new System.Activities.Expressions.Literal<string>() {Value = Selector3, Result = null, DisplayName = "Literal<String>"}, EvaluationOrder = -1};
            Target5.SearchSteps = UiPath.UIAutomationNext.Enums.TargetSearchSteps.FuzzySelector | UiPath.UIAutomationNext.Enums.TargetSearchSteps.Image;
            Target5.Version = UiPath.UIAutomationNext.Enums.NTargetVersion.V1;
            Target5.Visibility = UiPath.UIAutomationNext.Enums.NElementVisibility.Interactive;
            Target5.SelectionStrategy = UiPath.UIAutomationNext.Enums.SelectorStrategy.Full;
            Target5.PositioningType = UiPath.UIAutomationNext.Enums.NPositioningMatchType.None;
            Target5.TargetType = UiPath.UIAutomationNext.Enums.TargetType.Element;
            Target5.FuzzyAccuracy = 0.5D;
            Target5.FuzzyMatches = 100;
            Target5.IsNativeTextCaseSensitive = false;
            Target5.OCRAccuracy = 0.7D;
            Target5.Accuracy = 0.8D;

            // Target for the Work Items button. Its scope selector is Selector1, so it is searched
            // in the window whose title matches that selector, not the login title.
            UiPath.UIAutomationNext.TargetAnchorable Target7 = new UiPath.UIAutomationNext.TargetAnchorable();
            Target7.BrowserURL = "https://acme-test.uipath.com/";
            Target7.DesignTimeRectangle = ((System.Drawing.Rectangle)(System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Drawing.Rectangle)).ConvertFrom("460, 450, 200, 46")));
            Target7.DesignTimeScaleFactor = 1D;
            Target7.ElementType = UiPath.UIAutomationNext.Enums.UIElementType.Button;
            Target7.FriendlyName = FriendlyName8;
            Target7.FullSelectorArgument = FullSelectorArgument7;
            // The two concatenated parts form a single selector ending in tag='BUTTON'. The aaname
            // value keeps its leading spaces as written, and parentid ties the button to a
            // container id.
            FullSelectorArgument7.Expression = new System.Activities.Expressions.Literal<string>() {Value = "<webctrl aaname=\'                          Work Items\' parentid=\'dashmenu\' tag=\'BUT" +
                    "TON\' />", Result = null, DisplayName = "Literal<String>"};
            FullSelectorArgument7.EvaluationOrder = -1;
            Target7.FuzzySelectorArgument = FuzzySelectorArgument7;
            FuzzySelectorArgument7.Expression = new System.Activities.Expressions.Literal<string>() {Value = "<webctrl aaname=\'                          Work Items\' parentid=\'dashmenu\' tag=\'BUT" +
                    "TON\' type=\'button\' class=\'btn btn-default btn-lg\' check:innerText=\'Work Items\' />", Result = null, DisplayName = "Literal<String>"};
            FuzzySelectorArgument7.EvaluationOrder = -1;
            Target7.Guid = Guid4;
            Target7.ImageBase64 = "iVBORw0KGgoAAAANSUhEUgAAAMwAAAAyCAYAAAAQujSbAAAAAXNSR0IArs4c6QAAAARnQU1BAACxjwv8YQUAAAAJcEhZcwAADsMAAA7DAcdvqGQAAAcMSURBVHhe7Z3Pa9tIFID3f/LJh4AhEOjBp/iygkLMHtYUaig0FOJTw0JQIZjAmh4WF0IoxASKeigOFC8EXAhKS1APxYHgngQtGAougQhM3743M5JHP2xLjbut4/fBQCSNpFH0vpl5Y4N/A4ZhUsPCMEwGEoX59OkTfPjwAd69ewdv377lwmVpCsU8xT45kERImOvra1G53+/D169f4du3b+oIwywHFPMU++QAuUBO6ISEmWYWwywb/kxLJxCGDpJVDMOMISf0QSQQhkyioYhhmDHkhD7KBMJQssM5C8OEISfIDZ9AGFohYBgmju4GC8MwM2BhGCYDLAzDZICFYZgMsDAMkwEWhmEywMIwTAZYGIbJwEILM7jogrXfgMbTSNnvgjtSlRhmjiysMN6pCflcDnITSuFRew7SDMC6j9e724L4V1HVMbyXcZjwRdWPLTDwWPXlQO24Aed1cZ/6udpOjWrjfQv/GjM4bUL9eA7tWkIWVpjByyoGUQVaF0MYftHLAHqHVSFT4ZEF/dCxcfFSytQ/NPA+VWhH42vYgVouD/mVeEASw9c1PM+A1ke14ybMVRgH6vMSeQlZcGGqYH1WO0J4GOhSGn/EiZXVbeh8UdWncdGEItY333hqh8R7Y+J1atA6IjFq0BmqAwp7F+9RbEJPbd8IFuaX4ZYKQ3jgnttgnyaU55vpA3BkiwArPguHvrOXl4H42YJqTKgeNIs5yO85ahsZDcDer0H5Dp6H9fN3ylDbt2Ggj3RCDHymszbUqN7KGlSOcLqXIIz7ahMKOMJVcToYVlknIoxqq+gwRNH+f6Mh9F6a6dp32Qdrp4z3x2tgG6v/yHrD9wewuV4Q5xc2TKwXbtngrAmbv6/JjgzPMx42wZ74/n5NbrEwU8jUYw+hs4UvONRLSyFk7tKH1t2IHFGJRi5YDygQS7C530Zpu2DtVUTA5R9Y41xLtIumeSXYPuqCfdyCDk3pIu31cLuE9YynzhRZiIgwngvOKQY1XsvYpXY44IoLDKD9CAN9xUBJaL8NbZTbwOlmvH1FKKEUxtYBtOk5dstCgOrjbSitVqB5jB3SMYlDUphgqwZSm4vY5vJfLTwvuc4icGuE8T5aULtrgJGm+L3gutq+Z0LHlddJQt7LhK7/YkVCX4TmhdzsPSuGpl8yfxlP04bHNKIVoX4WjozhCS1c5ME8VfuVGMbzyCKCJox33hCBXEJBZ8dZuimZXEApw8Gl2uGDz1lOaF9x19buLTsM8S60/6Gcsuah8V5uO3tY50+UT25KLg/AWC1B43z2k/wq3A5hRtjjU2+F//yYHDNLSU4tdrqTAzAiiLj3Sh0crefNawl+MF0TW2qESlppo3bjSBXcWxMjhL//BY5cKMvaEz1gp5FOGJFvrW1DS5+2iiJHo5w/evrtOJObEnWPqAyuBRXtWdyjMp5LIyeOaldy3yJyK4TpH8qX0XifvafyzmiqgD32fsLScIADDQzUygsKCSWALpjXBTMIQtnjjpeaVUAlChkJ6BnCBGW9AU6qR00jjKqjXz9aHrSntC/pHoialgZ1r3pwcE+O7FQK6xUx/etxDvP/EAhz3ha9bn7aCDEJD0WgkWlmAHrQ3cF6dA8lR+21viymSTTA9mhTkSCg5iCM+GzpkqZJKHhkESKZDMJEAz6Jmwij8NwetI/McfKPHV2dp2Q/HikMJaC0moT5Qpol4gi9ZyVxjWhukYTIS1ZQLLHMPM6dfER7MI9xxNxdy3fSTMkwJxDMEEbu98B5Su0up/iMJ40wqjMItXkCcxAmxJcu1On5tzr4X1oMFlwYetH48sVUKSMioc0wMokAqID5pJIc/CLPqcL242IsAGYl/dv/qtqphEGubBloGKTTv82QRhhURn1rIvZ/xDykmitAmZa2ie8WxoX2FuaKOEKGxBj14YAWDFiYH8/glS+MAbW/E75PNqPUNvDcTCOTGg3wntHPZCR0XH7yrwejINOycgphEBrxSLbqq8i9QiQFs3qOjTq0/WXloH15MP5qQRcTfpo2VVax3nodHD9J/25h5Pui9hpbDbBObLBPLGg8pJHy+3LPn8XCCgNXDjQ3xklk5rJiYM8+LdjiiNUvfOmxgFaI1aZJX4dJ+ODSPHISPhhMJwwFapuCfKr0ycHsvjahTDLgswS5VqR9tOJY2bGgp3f9NxCGcE/qWu6Sh7U/TLAuFmVskSyuMAzzE2BhGCYDLAzDZICFYZgMsDAMkwEWhmEywMIwTAZYGIbJAAvDMBlgYRgmAywMw2QgURj+yT6GiTPxJ/v4R2EZJs7EH4Xlnx1nmDgTf3acIJP0gwyzzJAL+uhChIS5vr4WFcgqGoo4p2GWDYp5in1ygFwgJ3RCwvj4ZlGyQysEXLgsS6GYnzbTShSGYZhkWBiGSQ3AfyTrosOAh9FlAAAAAElFTkSuQmCC";
            Target7.InformativeScreenshot = InformativeScreenshot4;
            Target7.IsResponsive = false;
            Target7.ScopeSelectorArgument = new System.Activities.InArgument<string>() {Expression = new System.Activities.Expressions.Literal<string>() {Value = Selector1, Result = null, DisplayName = "Literal<String>"}, EvaluationOrder = -1};
            Target7.SearchSteps = UiPath.UIAutomationNext.Enums.TargetSearchSteps.FuzzySelector | UiPath.UIAutomationNext.Enums.TargetSearchSteps.Image;
            Target7.Version = UiPath.UIAutomationNext.Enums.NTargetVersion.V1;
            Target7.Visibility = UiPath.UIAutomationNext.Enums.NElementVisibility.Interactive;
            Target7.SelectionStrategy = UiPath.UIAutomationNext.Enums.SelectorStrategy.Full;
            Target7.PositioningType = UiPath.UIAutomationNext.Enums.NPositioningMatchType.None;
            Target7.TargetType = UiPath.UIAutomationNext.Enums.TargetType.Element;
            Target7.FuzzyAccuracy = 0.5D;
            Target7.FuzzyMatches = 100;
            Target7.IsNativeTextCaseSensitive = false;
            Target7.OCRAccuracy = 0.7D;
            Target7.Accuracy = 0.8D;

            // Target for the pager's next link. It is attached to the extraction as NextLink
            // rather than to a click activity, so the extraction step uses it to reach further
            // pages of the table.
            UiPath.UIAutomationNext.TargetAnchorable Target8 = new UiPath.UIAutomationNext.TargetAnchorable();
            Target8.BrowserURL = BrowserURL2;
            // "1440, 862, 22, 22" is a 22 by 22 box at X=1440, Y=862.
            Target8.DesignTimeRectangle = ((System.Drawing.Rectangle)(System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Drawing.Rectangle)).ConvertFrom("1440, 862, 22, 22")));
            Target8.DesignTimeScaleFactor = 1D;
            Target8.ElementType = UiPath.UIAutomationNext.Enums.UIElementType.Text;
            Target8.FriendlyName = FriendlyName9;
            Target8.FullSelectorArgument = FullSelectorArgument9;
            FullSelectorArgument9.Expression = new System.Activities.Expressions.Literal<string>() {Value = "<webctrl aria-label=\'Next »\' tag=\'A\' />", Result = null, DisplayName = "Literal<Strin" +
                    "g>"};
            FullSelectorArgument9.EvaluationOrder = -1;
            Target8.FuzzySelectorArgument = FuzzySelectorArgument9;
            // &gt; is the escaped form of '>' inside the selector's attribute values, matching the
            // friendly name "'>'". aria-label identifies the link in both selector forms.
            FuzzySelectorArgument9.Expression = new System.Activities.Expressions.Literal<string>() {Value = "<webctrl aria-label='Next »' tag='A' type='' class='page-numbers' aaname='&gt;' check:innerText='&gt;' />", Result = null, DisplayName = "Literal<String>"};
            FuzzySelectorArgument9.EvaluationOrder = -1;
            Target8.Guid = Guid5;
            Target8.ImageBase64 = "iVBORw0KGgoAAAANSUhEUgAAABoAAAAaCAYAAACpSkzOAAAAAXNSR0IArs4c6QAAAARnQU1BAACxjwv8YQUAAAAJcEhZcwAADsMAAA7DAcdvqGQAAAESSURBVEhLzZVhCoQgFIT3tF7CS3QOL9ElvERE9Cf6E/GWCZ6Yzepmi+zAQOTzfahjvaSR/ge077us6yrzPMs4jjIMw2E84x3GUFNSFrQsS2hcMmpzoqBt22SaJtowZ8zBXKYLCIXxFt015jLYBVSzktTokeoEunMmJadnFkBIDpvwxHEaAwgxZcVPjJ6qAMKdYMWHvRNrnXg2ljF6qgKomDTAjBFjrDhPxonRUxVArJC7l+4AGul6Nn62qgKk9uJsGab6fuuCv18R3bpsGOCKM6JhyMa7MnU03s0uLNTkE6Rq8lGFmv0mIBTWrAxzGASiINWdM0vPJFUWBCE5iCnuRLyleMY7jMXp+qQi6FdqBBJ5Ax2NEMUrruHoAAAAAElFTkSuQmCC";
            Target8.IsResponsive = false;
            Target8.ScopeSelectorArgument = new System.Activities.InArgument<string>() {Expression = new System.Activities.Expressions.Literal<string>() {Value = Selector2, Result = null, DisplayName = "Literal<String>"}, EvaluationOrder = -1};
            Target8.SearchSteps = UiPath.UIAutomationNext.Enums.TargetSearchSteps.FuzzySelector | UiPath.UIAutomationNext.Enums.TargetSearchSteps.Image;
            Target8.Version = UiPath.UIAutomationNext.Enums.NTargetVersion.V1;
            Target8.Visibility = UiPath.UIAutomationNext.Enums.NElementVisibility.Interactive;
            Target8.SelectionStrategy = UiPath.UIAutomationNext.Enums.SelectorStrategy.Full;
            Target8.PositioningType = UiPath.UIAutomationNext.Enums.NPositioningMatchType.None;
            Target8.TargetType = UiPath.UIAutomationNext.Enums.TargetType.Element;
            Target8.FuzzyAccuracy = 0.5D;
            Target8.FuzzyMatches = 100;
            Target8.IsNativeTextCaseSensitive = false;
            Target8.OCRAccuracy = 0.7D;
            Target8.Accuracy = 0.8D;

            // Target for the table itself. It has no BrowserURL, fuzzy selector or image, and its
            // SearchSteps is Selector only, so the full selector <webctrl tag='TABLE' /> within
            // the work-items scope is all it has to locate the element.
            UiPath.UIAutomationNext.TargetAnchorable Target9 = new UiPath.UIAutomationNext.TargetAnchorable();
            // "469, 417, 998, 431" is a 998 by 431 box at X=469, Y=417, much larger than any other
            // target because it covers the whole table.
            Target9.DesignTimeRectangle = ((System.Drawing.Rectangle)(System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Drawing.Rectangle)).ConvertFrom("469, 417, 998, 431")));
            Target9.DesignTimeScaleFactor = 1D;
            Target9.ElementType = UiPath.UIAutomationNext.Enums.UIElementType.Table;
            Target9.FriendlyName = FriendlyName10;
            Target9.FullSelectorArgument = FullSelectorArgument10;
            FullSelectorArgument10.Expression = new System.Activities.Expressions.Literal<string>() {Value = "<webctrl tag=\'TABLE\' />", Result = null, DisplayName = "Literal<String>"};
            FullSelectorArgument10.EvaluationOrder = -1;
            Target9.Guid = Guid6;
            Target9.InformativeScreenshot = InformativeScreenshot5;
            Target9.IsResponsive = false;
            Target9.ScopeSelectorArgument = new System.Activities.InArgument<string>() {Expression = new System.Activities.Expressions.Literal<string>() {Value = Selector2, Result = null, DisplayName = "Literal<String>"}, EvaluationOrder = -1};
            Target9.SearchSteps = UiPath.UIAutomationNext.Enums.TargetSearchSteps.Selector;
            Target9.Version = UiPath.UIAutomationNext.Enums.NTargetVersion.V1;
            Target9.Visibility = UiPath.UIAutomationNext.Enums.NElementVisibility.Interactive;
            Target9.SelectionStrategy = UiPath.UIAutomationNext.Enums.SelectorStrategy.Full;
            Target9.PositioningType = UiPath.UIAutomationNext.Enums.NPositioningMatchType.None;
            Target9.TargetType = UiPath.UIAutomationNext.Enums.TargetType.Element;
            Target9.FuzzyAccuracy = 0.5D;
            Target9.FuzzyMatches = 100;
            Target9.IsNativeTextCaseSensitive = false;
            Target9.OCRAccuracy = 0.7D;
            Target9.Accuracy = 0.8D;

            // Target for the Log Out link, scoped by Selector2 because the logout is clicked from
            // the work-items window after extraction. Only the FuzzySelector search step is
            // enabled, even though image data is also set.
            UiPath.UIAutomationNext.TargetAnchorable Target10 = new UiPath.UIAutomationNext.TargetAnchorable();
            Target10.BrowserURL = "https://acme-test.uipath.com/work-items?page=11";
            Target10.DesignTimeRectangle = ((System.Drawing.Rectangle)(System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Drawing.Rectangle)).ConvertFrom("1473, 79, 80, 50")));
            Target10.DesignTimeScaleFactor = 1D;
            Target10.ElementType = UiPath.UIAutomationNext.Enums.UIElementType.Text;
            Target10.FriendlyName = FriendlyName11;
            Target10.FullSelectorArgument = FullSelectorArgument11;
            // The concatenated parts join into one selector, and the fuzzy version on the next
            // statement extends the same text with empty type and class attributes and an
            // innerText check.
            FullSelectorArgument11.Expression = new System.Activities.Expressions.Literal<string>() {Value = "<webctrl aaname=\'Log Out\' parentid=\'bs-example-navbar-collapse-1\'" +
                    " tag=\'A\' />", Result = null, DisplayName = "Literal<String>"};
            FullSelectorArgument11.EvaluationOrder = -1;
            Target10.FuzzySelectorArgument = FuzzySelectorArgument11;
            FuzzySelectorArgument11.Expression = new System.Activities.Expressions.Literal<string>() {Value = "<webctrl aaname=\'Log Out\' parentid=\'bs-example-navbar-collapse-1\'" +
                    " tag=\'A\' type=\'\' class=\'\' check:innerText=\'Log Out\' />", Result = null, DisplayName = "Literal<String>"};
            FuzzySelectorArgument11.EvaluationOrder = -1;
            Target10.Guid = Guid7;
            Target10.ImageBase64 = "iVBORw0KGgoAAAANSUhEUgAAAFQAAAA2CAYAAABZV76QAAAAAXNSR0IArs4c6QAAAARnQU1BAACxjwv8YQUAAAAJcEhZcwAADsMAAA7DAcdvqGQAAAG0SURBVHhe7ZzdlYMgEEZ9tA7LMF1oE7GHWILpwMp2t5ZZmaAZEdif8+0eyfk45z7gIIHLAD6lEhZoqd7eP4TgqJqmEYKDQsFQKBgKBUOhYCgUDIWCoVAwFAqGQsFQKBgKBUOhYCgUDIWCoVAwFAqGQsFQKBgKBQMT2l4nmW9dNPZn9KPM82yYZLhE2iVpZbjPMvax2O8oVmh3iwi8DDItYqdru2ubpmihj8Fv2RS2tdl2H2RwwlL9adtRulhMpT5Fq3jbzxbfj+f7i5Dnn4T6wW/xoO4za8uUVW6iv4OkABdfBaWFunqpGRrLKDOx47vhAlgesVxG2f5eUqjGlm3c7p53MvqJ2YxaSWchhYKF5mMO299LCsVu+QXIpeTqpQo9CArqOkkzsS8uJYeKMuIU34/Ndh2Xkb9/7+xCnYSQUOLhuWeV6PCfTblzUrHvKIFgZf+7Y/88alx8G3dm8X4CTCgaew6WxCmEapbYSys4B0viJBkaHAeFynScdsuXCoWCoVAwFAqGQsFQKBgKBUOhYCgUDIWCoVAwFAqGQsFQKBgKBUOhYCgUTFXXtRAc/BMXaBH5BJEe4ptl/gKuAAAAAElFTkSuQmCC";
            Target10.InformativeScreenshot = InformativeScreenshot6;
            Target10.IsResponsive = false;
            Target10.ScopeSelectorArgument = new System.Activities.InArgument<string>() {Expression = new System.Activities.Expressions.Literal<string>() {Value = Selector2, Result = null, DisplayName = "Literal<String>"}, EvaluationOrder = -1};
            Target10.SearchSteps = UiPath.UIAutomationNext.Enums.TargetSearchSteps.FuzzySelector;
            Target10.Version = UiPath.UIAutomationNext.Enums.NTargetVersion.V1;
            Target10.Visibility = UiPath.UIAutomationNext.Enums.NElementVisibility.Interactive;
            Target10.SelectionStrategy = UiPath.UIAutomationNext.Enums.SelectorStrategy.Full;
            Target10.PositioningType = UiPath.UIAutomationNext.Enums.NPositioningMatchType.None;
            Target10.TargetType = UiPath.UIAutomationNext.Enums.TargetType.Element;
            Target10.FuzzyAccuracy = 0.5D;
            Target10.FuzzyMatches = 100;
            Target10.IsNativeTextCaseSensitive = false;
            Target10.OCRAccuracy = 0.7D;
            Target10.Accuracy = 0.8D;

            // The username variable's default is a Literal<string>. The other two defaults are
            // Visual Basic expressions because they build objects rather than constants.
            Variable1.Default = new System.Activities.Expressions.Literal<string>() {Value = Default1, Result = null, DisplayName = "Literal<String>"};
            Variable1.Name = Name3;
            // VariableModifiers.None leaves all three variables writable, which the table variable
            // needs because the extraction writes to it through an InOut reference.
            Variable1.Modifiers = System.Activities.VariableModifiers.None;
            Variable2.Default = new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Security.SecureString>() {ExpressionText = ExpressionText1, Result = null, DisplayName = DisplayName23};
            Variable2.Name = Name4;
            Variable2.Modifiers = System.Activities.VariableModifiers.None;
            Variable3.Default = new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Data.DataTable>() {ExpressionText = ExpressionText2, Result = null, DisplayName = DisplayName24};
            Variable3.Name = Name2;
            Variable3.Modifiers = System.Activities.VariableModifiers.None;

            // Handler1 is the Do sequence that owns the three variables and runs the UI steps.
            // Activities1 is the same collection object as Handler1.Activities, so each Add below
            // appends directly to the sequence, and the order of the Add calls is the run order.
            System.Activities.Statements.Sequence Handler1 = new System.Activities.Statements.Sequence();
            System.Collections.ObjectModel.Collection<System.Activities.Activity> Activities1 = Handler1.Activities;

            // Types the username into Target1. It is activated and single-clicked first, the field
            // is emptied in SingleLine mode, and input is simulated.
            UiPath.UIAutomationNext.Activities.NTypeInto TypeIntoUsername = new UiPath.UIAutomationNext.Activities.NTypeInto();
            TypeIntoUsername.ActivateBefore = new System.Activities.InArgument<bool>() {Expression = new System.Activities.Expressions.Literal<bool>() {Value = true, Result = null, DisplayName = "Literal<Boolean>"}, EvaluationOrder = -1};
            TypeIntoUsername.ClickBeforeMode = new System.Activities.InArgument<UiPath.UIAutomationNext.Enums.NClickMode>() {Expression = new System.Activities.Expressions.Literal<UiPath.UIAutomationNext.Enums.NClickMode>() {Value = UiPath.UIAutomationNext.Enums.NClickMode.Single, Result = null, DisplayName = "Literal<NClickMode>"}, EvaluationOrder = -1};
            TypeIntoUsername.DisplayName = DisplayName5;
            TypeIntoUsername.EmptyFieldMode = new System.Activities.InArgument<UiPath.UIAutomationNext.Enums.NEmptyFieldMode>() {Expression = new System.Activities.Expressions.Literal<UiPath.UIAutomationNext.Enums.NEmptyFieldMode>() {Value = UiPath.UIAutomationNext.Enums.NEmptyFieldMode.SingleLine, Result = null, DisplayName = "Literal<NEmptyFieldMode>"}, EvaluationOrder = -1};
            TypeIntoUsername.InteractionMode = UiPath.UIAutomationNext.Enums.NChildInteractionMode.Simulate;
            TypeIntoUsername.ScopeIdentifier = ScopeIdentifier1;
            // The constructor argument is the expression text, here "username", so Text is read
            // from the variable at run time rather than fixed at build time.
            TypeIntoUsername.Text = new System.Activities.InArgument<string>() {Expression = new Microsoft.VisualBasic.Activities.VisualBasicValue<string>(Name3)};
            TypeIntoUsername.Version = UiPath.UIAutomationNext.Enums.NActivityVersion.V3;
            TypeIntoUsername.Target = Target1;
            // IsPassword false and SecureText null make the plain Text path the only input for
            // this step. The password step below does the reverse.
            TypeIntoUsername.IsPassword = false;
            TypeIntoUsername.SecureText = null;
            // The options set to null here are left unset, and the same group of nulls is repeated
            // on every UI activity below.
            TypeIntoUsername.DelayBetweenKeys = null;
            TypeIntoUsername.DeselectAfter = null;
            TypeIntoUsername.VerifyOptions = null;
            TypeIntoUsername.AlterIfDisabled = null;
            TypeIntoUsername.Timeout = null;
            TypeIntoUsername.DelayAfter = null;
            TypeIntoUsername.DelayBefore = null;
            TypeIntoUsername.ContinueOnError = null;
            TypeIntoUsername.InUiElement = null;
            TypeIntoUsername.OutUiElement = null;
            TypeIntoUsername.InScope = null;
            // Init returns its argument typed as object, so the cast restores NTypeInto. The id
            // "NTypeInto_1" differs from every other id passed to Init in this method.
            Activities1.Add((UiPath.UIAutomationNext.Activities.NTypeInto)Init(TypeIntoUsername, "NTypeInto_1"));

            // Same activation, click and clear settings as the username step, aimed at the
            // password input in Target3.
            UiPath.UIAutomationNext.Activities.NTypeInto TypeIntoPassword = new UiPath.UIAutomationNext.Activities.NTypeInto();
            TypeIntoPassword.ActivateBefore = new System.Activities.InArgument<bool>() {Expression = new System.Activities.Expressions.Literal<bool>() {Value = true, Result = null, DisplayName = "Literal<Boolean>"}, EvaluationOrder = -1};
            TypeIntoPassword.ClickBeforeMode = new System.Activities.InArgument<UiPath.UIAutomationNext.Enums.NClickMode>() {Expression = new System.Activities.Expressions.Literal<UiPath.UIAutomationNext.Enums.NClickMode>() {Value = UiPath.UIAutomationNext.Enums.NClickMode.Single, Result = null, DisplayName = "Literal<NClickMode>"}, EvaluationOrder = -1};
            TypeIntoPassword.DisplayName = DisplayName8;
            TypeIntoPassword.EmptyFieldMode = new System.Activities.InArgument<UiPath.UIAutomationNext.Enums.NEmptyFieldMode>() {Expression = new System.Activities.Expressions.Literal<UiPath.UIAutomationNext.Enums.NEmptyFieldMode>() {Value = UiPath.UIAutomationNext.Enums.NEmptyFieldMode.SingleLine, Result = null, DisplayName = "Literal<NEmptyFieldMode>"}, EvaluationOrder = -1};
            TypeIntoPassword.InteractionMode = UiPath.UIAutomationNext.Enums.NChildInteractionMode.Simulate;
            TypeIntoPassword.ScopeIdentifier = ScopeIdentifier1;
            // Text is null and IsPassword is true, so the only input for this step is SecureText.
            // It is read from the password variable through the expression text "password".
            TypeIntoPassword.Text = null;
            TypeIntoPassword.Version = UiPath.UIAutomationNext.Enums.NActivityVersion.V3;
            TypeIntoPassword.Target = Target3;
            TypeIntoPassword.IsPassword = true;
            TypeIntoPassword.SecureText = new System.Activities.InArgument<System.Security.SecureString>() {Expression = new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Security.SecureString>(Name4)};
            TypeIntoPassword.DelayBetweenKeys = null;
            TypeIntoPassword.DeselectAfter = null;
            TypeIntoPassword.VerifyOptions = null;
            TypeIntoPassword.AlterIfDisabled = null;
            TypeIntoPassword.Timeout = null;
            TypeIntoPassword.DelayAfter = null;
            TypeIntoPassword.DelayBefore = null;
            TypeIntoPassword.ContinueOnError = null;
            TypeIntoPassword.InUiElement = null;
            TypeIntoPassword.OutUiElement = null;
            TypeIntoPassword.InScope = null;
            Activities1.Add((UiPath.UIAutomationNext.Activities.NTypeInto)Init(TypeIntoPassword, "NTypeInto_2"));

            // Single left click with no key modifiers on the login button, simulated. It comes
            // third so it runs only after both fields are typed.
            UiPath.UIAutomationNext.Activities.NClick ClickLogin = new UiPath.UIAutomationNext.Activities.NClick();
            ClickLogin.ClickType = new System.Activities.InArgument<UiPath.UIAutomationNext.Enums.NClickType>() {Expression = new System.Activities.Expressions.Literal<UiPath.UIAutomationNext.Enums.NClickType>() {Value = UiPath.UIAutomationNext.Enums.NClickType.Single, Result = null, DisplayName = "Literal<NClickType>"}, EvaluationOrder = -1};
            ClickLogin.DisplayName = DisplayName11;
            ClickLogin.InteractionMode = UiPath.UIAutomationNext.Enums.NChildInteractionMode.Simulate;
            ClickLogin.KeyModifiers = new System.Activities.InArgument<UiPath.UIAutomationNext.Enums.NKeyModifiers>() {Expression = new System.Activities.Expressions.Literal<UiPath.UIAutomationNext.Enums.NKeyModifiers>() {Value = UiPath.UIAutomationNext.Enums.NKeyModifiers.None, Result = null, DisplayName = "Literal<NKeyModifiers>"}, EvaluationOrder = -1};
            ClickLogin.MouseButton = new System.Activities.InArgument<UiPath.UIAutomationNext.Enums.NMouseButton>() {Expression = new System.Activities.Expressions.Literal<UiPath.UIAutomationNext.Enums.NMouseButton>() {Value = UiPath.UIAutomationNext.Enums.NMouseButton.Left, Result = null, DisplayName = "Literal<NMouseButton>"}, EvaluationOrder = -1};
            ClickLogin.ScopeIdentifier = ScopeIdentifier1;
            ClickLogin.Version = UiPath.UIAutomationNext.Enums.NActivityVersion.V3;
            ClickLogin.Target = Target5;
            ClickLogin.CursorMotionType = null;
            ClickLogin.VerifyOptions = null;
            ClickLogin.AlterIfDisabled = null;
            ClickLogin.Timeout = null;
            ClickLogin.DelayAfter = null;
            ClickLogin.DelayBefore = null;
            ClickLogin.ContinueOnError = null;
            ClickLogin.InUiElement = null;
            ClickLogin.OutUiElement = null;
            ClickLogin.InScope = null;
            // Registered as "NClick_1". The Work Items and Log Out clicks use "NClick_2" and
            // "NClick_3", keeping ids distinct among activities of the same type.
            Activities1.Add((UiPath.UIAutomationNext.Activities.NClick)Init(ClickLogin, "NClick_1"));

            // Clicks the Work Items button in the dashboard window. This must follow the login
            // click because its target's scope selector expects the dashboard title.
            UiPath.UIAutomationNext.Activities.NClick ClickWorkItems = new UiPath.UIAutomationNext.Activities.NClick();
            ClickWorkItems.ClickType = new System.Activities.InArgument<UiPath.UIAutomationNext.Enums.NClickType>() {Expression = new System.Activities.Expressions.Literal<UiPath.UIAutomationNext.Enums.NClickType>() {Value = UiPath.UIAutomationNext.Enums.NClickType.Single, Result = null, DisplayName = "Literal<NClickType>"}, EvaluationOrder = -1};
            ClickWorkItems.DisplayName = DisplayName14;
            ClickWorkItems.InteractionMode = UiPath.UIAutomationNext.Enums.NChildInteractionMode.Simulate;
            ClickWorkItems.KeyModifiers = new System.Activities.InArgument<UiPath.UIAutomationNext.Enums.NKeyModifiers>() {Expression = new System.Activities.Expressions.Literal<UiPath.UIAutomationNext.Enums.NKeyModifiers>() {Value = UiPath.UIAutomationNext.Enums.NKeyModifiers.None, Result = null, DisplayName = "Literal<NKeyModifiers>"}, EvaluationOrder = -1};
            ClickWorkItems.MouseButton = new System.Activities.InArgument<UiPath.UIAutomationNext.Enums.NMouseButton>() {Expression = new System.Activities.Expressions.Literal<UiPath.UIAutomationNext.Enums.NMouseButton>() {Value = UiPath.UIAutomationNext.Enums.NMouseButton.Left, Result = null, DisplayName = "Literal<NMouseButton>"}, EvaluationOrder = -1};
            ClickWorkItems.ScopeIdentifier = ScopeIdentifier1;
            ClickWorkItems.Version = UiPath.UIAutomationNext.Enums.NActivityVersion.V3;
            ClickWorkItems.Target = Target7;
            ClickWorkItems.CursorMotionType = null;
            ClickWorkItems.VerifyOptions = null;
            ClickWorkItems.AlterIfDisabled = null;
            ClickWorkItems.Timeout = null;
            ClickWorkItems.DelayAfter = null;
            ClickWorkItems.DelayBefore = null;
            ClickWorkItems.ContinueOnError = null;
            ClickWorkItems.InUiElement = null;
            ClickWorkItems.OutUiElement = null;
            ClickWorkItems.InScope = null;
            Activities1.Add((UiPath.UIAutomationNext.Activities.NClick)Init(ClickWorkItems, "NClick_2"));

            // Reads the table in Target9 page by page, using Target8 as the next link. It writes
            // the rows into the DataTable variable according to ExtractDataSettings and
            // ExtractMetadata.
            UiPath.UIAutomationNext.Activities.NExtractData ExtractDataWorkItems = new UiPath.UIAutomationNext.Activities.NExtractData();
            // AppendResults is false, so the run does not ask to add to rows already in the
            // variable. The variable starts as a new empty table in any case.
            ExtractDataWorkItems.AppendResults = false;
            // ContinueOnError is a literal true here, unlike the UI click and type steps, where it
            // is left null.
            ExtractDataWorkItems.ContinueOnError = new System.Activities.InArgument<bool>() {Expression = new System.Activities.Expressions.Literal<bool>() {Value = true, Result = null, DisplayName = "Literal<Boolean>"}, EvaluationOrder = -1};
            // VisualBasicReference, unlike VisualBasicValue, yields a writable location, which an
            // InOutArgument needs so the extraction can store its result in the variable named by
            // Name2.
            ExtractDataWorkItems.DataTable = new System.Activities.InOutArgument<System.Data.DataTable>() {Expression = new Microsoft.VisualBasic.Activities.VisualBasicReference<System.Data.DataTable>() {ExpressionText = Name2, Result = null, DisplayName = "VisualBasicReference<DataTable>"}, EvaluationOrder = -1};
            ExtractDataWorkItems.DisplayName = DisplayName16;
            ExtractDataWorkItems.ExtractDataSettings = new System.Activities.InArgument<string>() {Expression = new System.Activities.Expressions.Literal<string>() {Value = ExtractDataSettings, Result = null, DisplayName = "Literal<String>"}, EvaluationOrder = -1};
            ExtractDataWorkItems.ExtractMetadata = new System.Activities.InArgument<string>() {Expression = new System.Activities.Expressions.Literal<string>() {Value = ExtractMetadata, Result = null, DisplayName = "Literal<String>"}, EvaluationOrder = -1};
            ExtractDataWorkItems.InteractionMode = UiPath.UIAutomationNext.Enums.NChildInteractionMode.Simulate;
            // LimitExtractionTo is MaxResults and MaximumResults is a literal 0. Both values are
            // passed to the extraction as set here.
            ExtractDataWorkItems.LimitExtractionTo = UiPath.UIAutomationNext.Models.ExtractData.LimitType.MaxResults;
            ExtractDataWorkItems.MaximumResults = new System.Activities.InArgument<int>() {Expression = new System.Activities.Expressions.Literal<int>() {Value = 0, Result = null, DisplayName = "Literal<Int32>"}, EvaluationOrder = -1};
            ExtractDataWorkItems.ScopeIdentifier = ScopeIdentifier1;
            ExtractDataWorkItems.Version = UiPath.UIAutomationNext.Enums.NActivityVersion.V3;
            // NextLink and Target are separate targets. NextLink is the pager link in Target8, and
            // Target is the table in Target9, both scoped to the work-items window.
            ExtractDataWorkItems.NextLink = Target8;
            ExtractDataWorkItems.Target = Target9;
            ExtractDataWorkItems.DelayBetweenPages = null;
            ExtractDataWorkItems.InUiElement = null;
            ExtractDataWorkItems.OutUiElement = null;
            ExtractDataWorkItems.Timeout = null;
            ExtractDataWorkItems.DelayAfter = null;
            ExtractDataWorkItems.DelayBefore = null;
            ExtractDataWorkItems.InScope = null;
            Activities1.Add((UiPath.UIAutomationNext.Activities.NExtractData)Init(ExtractDataWorkItems, "NExtractData_1"));

            // Clicks Log Out after extraction. The later log step reads only the table variable,
            // not the page, so it can still run after the session is closed.
            UiPath.UIAutomationNext.Activities.NClick ClickLogOut = new UiPath.UIAutomationNext.Activities.NClick();
            ClickLogOut.ClickType = new System.Activities.InArgument<UiPath.UIAutomationNext.Enums.NClickType>() {Expression = new System.Activities.Expressions.Literal<UiPath.UIAutomationNext.Enums.NClickType>() {Value = UiPath.UIAutomationNext.Enums.NClickType.Single, Result = null, DisplayName = "Literal<NClickType>"}, EvaluationOrder = -1};
            ClickLogOut.DisplayName = DisplayName20;
            ClickLogOut.InteractionMode = UiPath.UIAutomationNext.Enums.NChildInteractionMode.Simulate;
            ClickLogOut.KeyModifiers = new System.Activities.InArgument<UiPath.UIAutomationNext.Enums.NKeyModifiers>() {Expression = new System.Activities.Expressions.Literal<UiPath.UIAutomationNext.Enums.NKeyModifiers>() {Value = UiPath.UIAutomationNext.Enums.NKeyModifiers.None, Result = null, DisplayName = "Literal<NKeyModifiers>"}, EvaluationOrder = -1};
            ClickLogOut.MouseButton = new System.Activities.InArgument<UiPath.UIAutomationNext.Enums.NMouseButton>() {Expression = new System.Activities.Expressions.Literal<UiPath.UIAutomationNext.Enums.NMouseButton>() {Value = UiPath.UIAutomationNext.Enums.NMouseButton.Left, Result = null, DisplayName = "Literal<NMouseButton>"}, EvaluationOrder = -1};
            ClickLogOut.ScopeIdentifier = ScopeIdentifier1;
            ClickLogOut.Version = UiPath.UIAutomationNext.Enums.NActivityVersion.V3;
            ClickLogOut.Target = Target10;
            ClickLogOut.CursorMotionType = null;
            ClickLogOut.VerifyOptions = null;
            ClickLogOut.AlterIfDisabled = null;
            ClickLogOut.Timeout = null;
            ClickLogOut.DelayAfter = null;
            ClickLogOut.DelayBefore = null;
            ClickLogOut.ContinueOnError = null;
            ClickLogOut.InUiElement = null;
            ClickLogOut.OutUiElement = null;
            ClickLogOut.InScope = null;
            Activities1.Add((UiPath.UIAutomationNext.Activities.NClick)Init(ClickLogOut, "NClick_3"));

            // Logs at Info level the value of the Text1 expression, the row count of the extracted
            // table. It is the last step of the Do sequence.
            UiPath.Core.Activities.LogMessage LogMessage1 = new UiPath.Core.Activities.LogMessage();
            LogMessage1.DisplayName = DisplayName21;
            LogMessage1.Level = new System.Activities.InArgument<UiPath.Core.Activities.LogLevel>() {Expression = new System.Activities.Expressions.Literal<UiPath.Core.Activities.LogLevel>() {Value = UiPath.Core.Activities.LogLevel.Info, Result = null, DisplayName = "Literal<LogLevel>"}, EvaluationOrder = -1};
            // Message is typed as object, so the integer RowCount is passed as an object value.
            LogMessage1.Message = new System.Activities.InArgument<object>() {Expression = new Microsoft.VisualBasic.Activities.VisualBasicValue<object>(Text1)};
            Activities1.Add((UiPath.Core.Activities.LogMessage)Init(LogMessage1, "LogMessage_1"));
            // Added after the activities, but a Sequence's variables are in scope for all of its
            // children at run time, so the Add order here does not affect resolution of username,
            // password or dt_ExtractWI.
            Handler1.Variables.Add(Variable1);
            Handler1.Variables.Add(Variable2);
            Handler1.Variables.Add(Variable3);
            Handler1.DisplayName = DisplayName25;
            // The Do sequence becomes the handler of the card's ActivityAction and is registered
            // as "Sequence_2". The outer sequence takes "Sequence_1".
            Body1.Handler = (System.Activities.Statements.Sequence)Init(Handler1, "Sequence_2");
            Body1.DisplayName = DisplayName26;

            // Describes the browser application the card attaches to. It uses the Chrome browser
            // type, the login-window selector Selector3 and the login URL BrowserURL1, the same
            // values the first three targets use.
            UiPath.UIAutomationNext.TargetApp TargetApp1 = new UiPath.UIAutomationNext.TargetApp();
            // "0, 0, 0, 0" parses to an empty Rectangle, X=0, Y=0, Width=0, Height=0.
            TargetApp1.Area = ((System.Drawing.Rectangle)(System.ComponentModel.TypeDescriptor.GetConverter(typeof(System.Drawing.Rectangle)).ConvertFrom("0, 0, 0, 0")));
            TargetApp1.BrowserType = UiPath.UIAutomationNext.Enums.NBrowserType.Chrome;
            TargetApp1.IconBase64 = "iVBORw0KGgoAAAANSUhEUgAAACAAAAAgCAYAAABzenr0AAAAAXNSR0IArs4c6QAAAARnQU1BAACxjwv8YQUAAAReSURBVFhHvZdtbFNlFMcf3SxUfI0miLAEWdShCV+EGD9oUJBJAobwQb8IGklkKEQkcy8MZK90tGsnZbxsvkDmxsYkS8QFPhDYLIy+sbv2rhW3dYPFbGyVbYwJJMu2wzm3Prd317ZCc+uHf9vnPC/n13PPc57nMrZX6EPdQo39zyKf1wgAZJWQ2sJtzYVrkw+lDT9G5UbBZWB5TmC7XIlRHgnXJ4hSyecwAYwxAzawM/1EoKFSvLEh97eBjOw4xedmNg9k7LSFRO2sloEMg2Po0x3n+4tYMUaiUIr0SAiAiL5xwfrGqyvSt69hiZZuXzv6cwP+cQVAoRveqQtsizRBS33vHV6cTAD5agA0rG7o+SLSpHg0ODG9aGlFR+vy+kCl0l4p3HgpKkC6RgAA8GxSqQfY5zZgm22wq3XwFO+zOIeiA6z5OQyQctBXpTd6BdwZwrsNPVZuV2vJD3/YWOFl9xNmr5hULGwiW8v1OxvZpmZg5SKw7a2Y8e3Ax5c5g9EB1p4MA+hNnjssH7dlth2WHusMcrta8yt8wHLswIpwbEHbUW5P/e4KsK0XJDX2jBVw+30DPGkR7awIt8pOJ7xR03WO29VadNg/Ke1tLDJPfyvuUfbtbu5fn+MIvqK0HYmVAzMAzKJTAdCsXEQpBJimMQQwx+TNjzRm6PbUQ/x3lWc4cQC60nYZYOEhP+jxsTxqbAfMp3JurxZHNAY44p/iAHpFBB63eIF9jbmBJVhn9Bi5vdanPYAcASUA/mtgu7H24+H2nLVDttdoDZAaBWAB7Q4CwLo/d38cAE9Z7hsg4iOIC+B9BcDsfR6XdGrhFltW3XWe29VKq/JPSAAGHFsiyPs9LgBlJcQk8mGFA5ZlhxX1gTPcrlbKobCjOWavidvjAnjreEAG+Ph03yn21SVgmZfg9druAW5XK9mI2Y5HOct2gFUIbuH25w/EAfBmTRjgqH9ks1RK6VDBx9B5a+IF3sc1DbCE5TqoBEvb7drfE/N431xrx4MDrKwPA5D0Zeg8FxehwXvckHfh+icmVzCt7vfRxTkt/VmMzopinLv1IrxW03VTOTdaBKpjAbynOo6b/hzfwj46hxmO/ZQPGGZdGYac2plYZOgOSU4+s8HoFKxSzk2hHKBHg3VgntUnnxExI6AGIH3Y1NfGdmAufInHKk2ik48umBgRsusK3LDhbL9c6biYAZ1suyglMUbpILfX+R8QgNTUO77sg8beX58xeuAxrO3JeL7Pt4jjG3+5+lPf3UldpDlvH+++mXqgY/LlSj8srw1kcfsxMcZhFA1ASx0WYgDglSzhl9IfPcNpUQHwUro20iStNQsf47+v5ZjN6072lpy4Mrqw3BV81eSYKSPKjCq1D0ptc4Qx/6UK4a8XjY6hdcmUoJi86FsCCL2aIUQSdszGRHsYvylMWusRFNuLotoReh2UXs1CDXpXo9cl2l5ElwjxtblPEn50o0ZQQUmGf74ToZlro0+h8x4tMHhuvyezngAAAABJRU5ErkJggg==";
            TargetApp1.InformativeScreenshot = InformativeScreenshot7;
            TargetApp1.Selector = new System.Activities.InArgument<string>() {Expression = new System.Activities.Expressions.Literal<string>() {Value = Selector3, Result = null, DisplayName = "Literal<String>"}, EvaluationOrder = -1};
            TargetApp1.Url = new System.Activities.InArgument<string>() {Expression = new System.Activities.Expressions.Literal<string>() {Value = BrowserURL1, Result = null, DisplayName = "Literal<String>"}, EvaluationOrder = -1};
            // IsExactTitleEnabled is false on the app descriptor.
            TargetApp1.IsExactTitleEnabled = false;

            // Outer sequence returned as the implementation. It holds a single child, the
            // application card.
            System.Activities.Statements.Sequence Implementation2 = new System.Activities.Statements.Sequence();
            // The card ties everything together. It attaches in SingleWindow mode and maximizes
            // the window. Its body runs Body1 and its target application is TargetApp1. Its
            // ScopeGuid equals the ScopeIdentifier set on each child UI activity.
            UiPath.UIAutomationNext.Activities.NApplicationCard UseBrowserChrome = new UiPath.UIAutomationNext.Activities.NApplicationCard();
            UseBrowserChrome.AttachMode = UiPath.UIAutomationNext.Enums.NAppAttachMode.SingleWindow;
            // CloseMode is IfOpenedByAppBrowser. DisplayName1 gives this literal its display name.
            UseBrowserChrome.CloseMode = new System.Activities.InArgument<UiPath.UIAutomationNext.Enums.NAppCloseMode>() {Expression = new System.Activities.Expressions.Literal<UiPath.UIAutomationNext.Enums.NAppCloseMode>() {Value = UiPath.UIAutomationNext.Enums.NAppCloseMode.IfOpenedByAppBrowser, Result = null, DisplayName = DisplayName1}, EvaluationOrder = -1};
            UseBrowserChrome.DisplayName = DisplayName2;
            // The card uses DebuggerApi as its interaction mode, while every child activity sets
            // its own InteractionMode to Simulate.
            UseBrowserChrome.InteractionMode = UiPath.UIAutomationNext.Enums.NInteractionMode.DebuggerApi;
            UseBrowserChrome.ScopeGuid = ScopeIdentifier1;
            UseBrowserChrome.Version = UiPath.UIAutomationNext.Enums.NApplicationCardVersion.V2;
            UseBrowserChrome.WindowResize = UiPath.UIAutomationNext.Enums.NWindowResize.Maximize;
            UseBrowserChrome.Body = Body1;
            UseBrowserChrome.TargetApp = TargetApp1;
            UseBrowserChrome.ContinueOnError = null;
            UseBrowserChrome.Timeout = null;
            UseBrowserChrome.InUiElement = null;
            UseBrowserChrome.OutUiElement = null;
            // These card options are left null, like the unset options on the child activities.
            UseBrowserChrome.OpenMode = null;
            UseBrowserChrome.UserDataFolderMode = null;
            UseBrowserChrome.UserDataFolderPath = null;
            UseBrowserChrome.IsIncognito = null;
            UseBrowserChrome.WebDriverMode = null;
            UseBrowserChrome.ConnectionId = null;
            UseBrowserChrome.ConnectionName = null;
            // The card is registered as "NApplicationCard_1" and then added as the outer
            // sequence's only activity.
            Implementation2.Activities.Add((UiPath.UIAutomationNext.Activities.NApplicationCard)Init(UseBrowserChrome, "NApplicationCard_1"));
            Implementation2.DisplayName = DisplayName27;
            // Registering the root last means every node reachable from it has already been passed
            // to Init by the time the tree is returned.
            return (System.Activities.Statements.Sequence)Init(Implementation2, "Sequence_1");
        }
        /// <summary>
        /// Maps each registered activity object to its id string. Only Init adds entries, and the
        /// constructor creates it empty.
        /// </summary>
        internal System.Collections.Generic.Dictionary<object, string> IdRefDictionary { get; set; }
        /// <summary>
        /// Records node with idRef and returns the same object unchanged, which is why each caller
        /// casts the result back to its concrete type.
        /// </summary>
        private object Init(object node, string idRef)
        {
            // Dictionary.Add throws ArgumentException when the key is already present, so each
            // node object may pass through Init only once. Distinct objects may still share an id
            // string, because uniqueness is checked on keys only.
            this.IdRefDictionary.Add(node, idRef);
            return node;
        }
    }
}
