// Stand-in for the licensing runtime that this library plugs into: only the types the library names.
// It performs no licence check and grants nothing.
using System;
using System.Collections.ObjectModel;

namespace DeployLX.Licensing.v3
{
    public class SecureLicense
    {
    }

    public class ValidationContext
    {
    }

    public class ValidationRecord
    {
    }

    public class UriCollection : Collection<Uri>
    {
    }
}
