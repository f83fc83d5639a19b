#region Using Directives

using System;

#endregion

namespace CyvoLio.XLTab.UI.Controls
{
	/// <summary>
	/// Data of the event raised before the selected tab changes. While it is raised,
	/// <see cref="YaTabControl.SelectedTab"/> is still the page being left.
	/// </summary>
	public class TabChangingEventArgs : EventArgs
	{
	} // class
} // ns
