// Plain stand-in for the browser that UI automation drives (a host these machines lack). It holds
// one page of the portal replacement at a time: a click follows the element's link, or submits
// the page's form, and the portal acts on it.
using System;
using System.Collections.Generic;
using System.Linq;
using AcmePortal;

namespace UiPath.UIAutomationNext
{
    public sealed class Browser
    {
        readonly Portal portal = new Portal();

        public Browser(string url)
        {
            Page = portal.Get(url);
            Last = this;
        }

        /// <summary>The browser opened last, so that a host can see where a run left it.</summary>
        public static Browser Last { get; private set; }

        public Page Page { get; private set; }

        public void Click(Element element)
        {
            if (element.Attributes.TryGetValue("href", out var href))
                Page = portal.Get(new Uri(new Uri(Page.Url), href).AbsoluteUri);
            else if (element.Attributes.GetValueOrDefault("type") == "submit")
                Page = portal.Post(Page.Url, Page.Elements.Where(e => e.Attributes.ContainsKey("id"))
                    .ToDictionary(e => e.Attributes["id"], e => e.Value));
        }
    }
}
