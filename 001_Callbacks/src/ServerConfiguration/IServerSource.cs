/*
 * Declares a contract for objects that expose license server addresses as a UriCollection.
 */
using DeployLX.Licensing.v3;

namespace ServerConfiguration
{
	interface IServerSource
	{
		UriCollection Servers { get; }
	}
}
