/*
 * Declares a contract for objects that raise Changed events and offer a MakeReadOnly call.
 */
namespace ChangeTracking
{
	interface IChangeTracked
	{
		event nGFXHJQpQGCDIF4vFT.MonitorChangedHandler Changed;
		void MakeReadOnly();
	}
}
