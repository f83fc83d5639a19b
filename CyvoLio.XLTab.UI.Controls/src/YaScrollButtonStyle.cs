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
		/// <summary>
		/// Display scroll buttons when needed, drawn in the Visual Studio 2005 look.
		/// </summary>
		VisualStudio2005 = 3,
	} // enum
} // ns
