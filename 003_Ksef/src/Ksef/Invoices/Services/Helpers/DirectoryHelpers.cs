using System;
using System.IO;
using System.Reflection;

namespace Ksef.Invoices.Services.Helpers;

public static class DirectoryHelpers
{
    public static string GetExecutingAssemblyDirectory()
    {
        var codeBase = Assembly.GetExecutingAssembly().Location;
        // Location is a plain file path; UriBuilder turns it into a file URI so that Path can be
        // read and unescaped.
        var uri = new UriBuilder(codeBase);
        var path = Uri.UnescapeDataString(uri.Path);
        // Falls back to the working directory when the path has no directory part.
        return Path.GetDirectoryName(path) ?? Directory.GetCurrentDirectory();
    }
}
