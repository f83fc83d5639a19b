#region Using Directives

using System.Windows.Forms;

#endregion

namespace CyvoLio.XLTab.UI.Controls
{
	/// <summary>
	/// Defines when scroll buttons should be displayed as tabs are added.
	/// </summary>
	public enum YaScrollButtonStyle
	{
		/// <summary>
		/// Always display scroll buttons.
		/// </summary>
		Always = 0,
		/// <summary>
		/// Never display scroll buttons.
		/// </summary>
		Never = 2,
		/// <summary>
		/// Display scroll buttons when needed.
		/// </summary>
		Auto = 1,
	} // enum
} // ns
