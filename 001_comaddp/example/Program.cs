using System;
using comaddp;

// Example: enables or disables a network connection by its GUID.
// Usage: example.exe <connection-guid> <true|false>
class Program
{
    static void Main(string[] args)
    {
        Console.WriteLine(ConnManager.EnableConnection(args[0], bool.Parse(args[1])));
    }
}
