// Small working replacement for the ACME System 1 portal: the model of the pages it serves.
using System.Collections.Generic;
using System.Linq;

namespace AcmePortal
{
    public sealed class Page(string url, string title, params Element[] elements)
    {
        public string Url { get; } = url;

        public string Title { get; } = title;

        public IReadOnlyList<Element> Elements { get; } = elements;
    }

    /// <summary>An element of a page: its tag and attributes, its text, the value typed into it, and,
    /// for a table, the cells of its rows.</summary>
    public sealed class Element
    {
        public Element(string tag, string text, params (string Name, string Value)[] attributes)
        {
            Text = text;
            Attributes = attributes.ToDictionary(a => a.Name, a => a.Value);
            Attributes["tag"] = tag;
        }

        public string Text { get; }

        public Dictionary<string, string> Attributes { get; }

        public string Value { get; set; } = "";

        public List<List<Element>> Rows { get; init; }
    }
}
