/*
 * Runs the callback and event-argument types from the console. Each command-line argument becomes
 * a Uri that is added to a collection and reported through a change handler. Two
 * license-validation args then show Handled being set, a result handler prints a result, and the
 * localized resources are switched to en-US and inspected. The collection raises nothing itself;
 * Main calls every handler directly.
 */
using System;
using System.ComponentModel;
using System.Globalization;
using Callbacks;
using ChangeTracking;
using CollectionEvents;
using DeployLX.Licensing.v3;
using LicenseValidation;
using Resources2;

namespace Example
{
    internal static class Program
    {
        private static void Main(string[] args)
        {
            UriCollection servers = new UriCollection();
            MonitorChangedHandler changed = (sender, e) => Console.WriteLine("Changed: " + e.GetAction() + " " + e.GetElement());
            foreach (string address in args)
            {
                // A malformed or relative argument makes this throw, which ends the program before
                // the later sections run.
                Uri uri = new Uri(address);
                servers.Add(uri);
                changed(servers, new CollectionChangedArgs(CollectionChangeAction.Add, uri));
            }

            ValidationContext context = new ValidationContext();
            // Both args share one context, and the second has no License, so its line prints True
            // for the null check.
            foreach (LicenseValidatedEventArgs e in new[] { new LicenseValidatedEventArgs(new SecureLicense(), context, new ValidationRecord()), new LicenseValidatedEventArgs(context) })
            {
                Console.Write("Handled: " + e.GetHandled());
                e.SetHandled(true);
                Console.WriteLine(" -> " + e.GetHandled() + "; License is null: " + (e.License == null));
            }

            // OperationResult shows no ToString override, so this prints its type name.
            ResultHandler handler = result => Console.WriteLine("Result: " + result);
            handler(new OperationResult());

            LocalizedStrings.Culture = CultureInfo.GetCultureInfo("en-US");
            Console.WriteLine("Culture: " + LocalizedStrings.Culture);
            Console.WriteLine("Resources: " + LocalizedStrings.ResourceManager.BaseName);
            // tryParents is false, so only the invariant set itself is checked, with no fallback.
            Console.WriteLine("Invariant resource set loads: " + (LocalizedStrings.ResourceManager.GetResourceSet(CultureInfo.InvariantCulture, true, false) != null));
        }
    }
}
