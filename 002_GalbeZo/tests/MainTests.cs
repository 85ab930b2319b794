/*
 * Runs Program.Main end to end against portal data that each test writes into its own temporary
 * folder, which the constructor points ACME_PORTAL_DATA at and Dispose clears and deletes. Each
 * test writes users.csv and work-items.csv, runs the program with console output captured, then
 * checks the exit code, the printed text and the title of Browser.Last's page.
 */
using System;
using System.IO;
using System.Linq;
using UiPath.UIAutomationNext;
using Xunit;

namespace GalbeZo.Tests
{
    /// <summary>Runs the workflow as the example does, against a portal data folder that each test writes.</summary>
    public sealed class MainTests : IDisposable
    {
        const string Account = "robot.user@mail.example,<password>";

        /// <summary>
        /// xUnit makes a new instance for each test, so this initializer gives every test a fresh
        /// folder.
        /// </summary>
        readonly string data = Directory.CreateTempSubdirectory("acme-portal-").FullName;

        public MainTests() => Environment.SetEnvironmentVariable("ACME_PORTAL_DATA", data);

        public void Dispose()
        {
            Environment.SetEnvironmentVariable("ACME_PORTAL_DATA", null);
            // Recursive, so the CSV files written by the test go with the folder.
            Directory.Delete(data, true);
        }

        void WritePortalData(string account, int workItems)
        {
            File.WriteAllLines(Path.Combine(data, "users.csv"), ["email,password", account]);
            // A header and then one row per item, so 0 items leaves the header alone. The portal
            // shows 10 rows a page, so 23 items span pages of 10, 10 and 3.
            File.WriteAllLines(Path.Combine(data, "work-items.csv"), Enumerable.Range(1, workItems)
                .Select(i => $"{i},Work item {i},WI1,Open,2026-12-{i:00}").Prepend("WIID,Description,Type,Status,Date"));
        }

        static (int ExitCode, string Output, string Error) Run()
        {
            var (output, error) = (new StringWriter(), new StringWriter());
            var (standardOutput, standardError) = (Console.Out, Console.Error);
            // Console redirection is process-wide, so the finally block puts both writers back
            // even when Main throws.
            Console.SetOut(output);
            Console.SetError(error);
            try
            {
                return (Program.Main(), output.ToString(), error.ToString());
            }
            finally
            {
                Console.SetOut(standardOutput);
                Console.SetError(standardError);
            }
        }

        [Fact]
        public void Run_LogsTheRowsOfEveryPageAndEndsLoggedOut()
        {
            WritePortalData(Account, 23);

            // Exit code 0, a single Info line with the count of all 23 rows across the three
            // pages, and nothing on standard error.
            Assert.Equal((0, "Info: 23" + Environment.NewLine, ""), Run());
            // The sign-in page title on the last page shows that the run ended signed out.
            Assert.Equal("ACME System 1 - Log In", Browser.Last.Page.Title);
        }

        [Fact]
        public void Run_WithNoWorkItems_StillLogsOutAndLogsZero()
        {
            WritePortalData(Account, 0);

            Assert.Equal((0, "Info: 0" + Environment.NewLine, ""), Run());
            Assert.Equal("ACME System 1 - Log In", Browser.Last.Page.Title);
        }

        [Fact]
        public void Run_WithAnAccountThePortalRefuses_FailsAtClickWorkItems()
        {
            WritePortalData("someone.else@mail.example,<password>", 23);

            var (exitCode, output, error) = Run();

            // Exit code 1 with nothing on standard output, because Program writes the failure
            // message to standard error, prefixed by the failing activity's display name.
            Assert.Equal((1, ""), (exitCode, output));
            Assert.StartsWith("Click 'Work Items': ", error);
        }
    }
}
