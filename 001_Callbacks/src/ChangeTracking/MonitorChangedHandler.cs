namespace ChangeTracking
{
	/// <summary>
	/// Represents the method that will handle a Changed event.
	/// </summary>
	/// <param name="sender"></param>
	/// <param name="e"></param>
	internal delegate void MonitorChangedHandler(object sender, CollectionEvents.CollectionChangedArgs e);
}
