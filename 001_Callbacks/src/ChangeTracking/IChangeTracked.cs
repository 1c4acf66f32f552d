/*
 * Declares a contract for objects that raise Changed events and offer a MakeReadOnly call.
 */
namespace ChangeTracking
{
	interface IChangeTracked
	{
		event MonitorChangedHandler Changed;
		void MakeReadOnly();
	}
}
