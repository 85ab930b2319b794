// The host's part: what the robot does to run the workflow, and no more. It creates the workflow
// and runs it, in the folder of the workflow's assembly while the workflow's compilation flag asks
// for that; a failure goes to standard error with exit code 1.
using System;
using System.Activities;
using System.IO;

public static class Program
{
    public static int Main()
    {
        var currentDirectory = Environment.CurrentDirectory;
        try
        {
            var workflow = new GalbeZo.Main();
            if (__GalbeZo.Main__.CompilationFlags.EnableCurrentDirectoryWrapper)
                Environment.CurrentDirectory = Path.GetDirectoryName(typeof(GalbeZo.Main).Assembly.Location);
            WorkflowInvoker.Invoke(workflow);
            return 0;
        }
        catch (Exception e)
        {
            Console.Error.WriteLine(e.Message);
            return 1;
        }
        finally
        {
            Environment.CurrentDirectory = currentDirectory;
        }
    }
}
