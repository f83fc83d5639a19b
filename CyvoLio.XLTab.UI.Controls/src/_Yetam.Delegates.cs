/*
 * Declares a delegate for handlers taking a sender and TabChangingEventArgs.
 */
namespace CyvoLio.XLTab.UI.Controls
{
	public delegate void TabChangingEventHandler( object sender, TabChangingEventArgs tcea );
}
