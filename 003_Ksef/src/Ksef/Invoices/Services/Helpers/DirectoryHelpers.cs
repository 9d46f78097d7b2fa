using System;
using System.IO;
using System.Reflection;

namespace Ksef.Invoices.Services.Helpers;

public static class DirectoryHelpers
{
    public static string GetExecutingAssemblyDirectory()
    {
        var location = Assembly.GetExecutingAssembly().Location;
        // Location is a plain file path, taken as it is: '#' and '%' are ordinary characters in it.
        // Falls back to the working directory when the path has no directory part.
        return Path.GetDirectoryName(location) ?? Directory.GetCurrentDirectory();
    }
}
