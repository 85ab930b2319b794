// Small working replacement for the ACME System 1 portal (a web host these machines lack). It
// serves the pages that the workflow's selectors name, as element models rather than HTML: the
// sign-in page, the dashboard, the work-items pages of 10 rows, and Log Out. Sign-in checks
// users.csv and the rows come from work-items.csv, both read from the folder that the environment
// variable ACME_PORTAL_DATA names, else from the sample folder shipped beside this assembly.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Web;

namespace AcmePortal
{
    /// <summary>One browser's session with the portal: it remembers who signed in, as a cookie would.</summary>
    public sealed class Portal
    {
        const int PageSize = 10;

        string user;

        static string DataFolder =>
            Environment.GetEnvironmentVariable("ACME_PORTAL_DATA") is { Length: > 0 } folder
                ? folder
                : Path.Combine(Path.GetDirectoryName(typeof(Portal).Assembly.Location), "sample");

        public Page Get(string url) => Load(new Uri(url), null);

        /// <summary>Submits a form, its fields by id, to the page at the url.</summary>
        public Page Post(string url, IDictionary<string, string> form) => Load(new Uri(url), form);

        Page Load(Uri url, IDictionary<string, string> form)
        {
            switch (url.AbsolutePath.TrimEnd('/'))
            {
                case "/login":
                    if (form == null)
                        return LogIn(url);
                    user = ReadCsv("users.csv").Any(u => u[0] == form["email"] && u[1] == form["password"]) ? form["email"] : null;
                    return user == null ? LogIn(url) : Dashboard(url);
                case "/account/logout":
                    user = null;
                    return LogIn(url);
                case "":
                    return user == null ? LogIn(url) : Dashboard(url);
                case "/work-items":
                    return user == null ? LogIn(url) : WorkItems(url, int.Parse(HttpUtility.ParseQueryString(url.Query)["page"] ?? "1"));
                default:
                    throw new InvalidOperationException($"The portal has no page at {url.AbsolutePath}.");
            }
        }

        static Page LogIn(Uri url) => new Page(url.AbsoluteUri, "ACME System 1 - Log In",
            new Element("LABEL", "Email:", ("aaname", "Email:")),
            new Element("INPUT", "", ("id", "email"), ("type", "email"), ("aaname", "Email:")),
            new Element("LABEL", "Password:", ("aaname", "Password:")),
            new Element("INPUT", "", ("id", "password"), ("type", "password"), ("aaname", "Password:")),
            new Element("BUTTON", "Login", ("type", "submit"), ("class", "btn btn-primary"),
                ("aaname", "                             Login                         ")));

        static Page Dashboard(Uri url) => new Page(url.AbsoluteUri, "ACME System 1 - Dashboard",
            new Element("BUTTON", "Work Items", ("aaname", "                          Work Items"), ("parentid", "dashmenu"),
                ("type", "button"), ("href", "/work-items")),
            LogOut());

        static Page WorkItems(Uri url, int page)
        {
            var items = ReadCsv("work-items.csv");
            var rows = items.Skip((page - 1) * PageSize).Take(PageSize)
                .Select(item => new[] { new Element("A", "", ("href", "/work-items/" + item[0])) }
                    .Concat(item.Select(value => new Element("TD", value))).ToList())
                .ToList();
            var elements = new List<Element>();
            if (rows.Count > 0)
                elements.Add(new Element("TABLE", "") { Rows = rows });
            if (page * PageSize < items.Count)
                elements.Add(new Element("A", ">", ("aria-label", "Next »"), ("class", "page-numbers"), ("href", $"/work-items?page={page + 1}")));
            elements.Add(LogOut());
            return new Page(url.AbsoluteUri, "ACME System 1 - Work Items", elements.ToArray());
        }

        static Element LogOut() =>
            new Element("A", "Log Out", ("aaname", "Log Out"), ("parentid", "bs-example-navbar-collapse-1"), ("href", "/account/logout"));

        /// <summary>The rows of a CSV file of the data folder, its header left out.</summary>
        static List<string[]> ReadCsv(string name) =>
            File.ReadLines(Path.Combine(DataFolder, name)).Skip(1).Where(line => line.Length > 0).Select(line => line.Split(',')).ToList();
    }
}
