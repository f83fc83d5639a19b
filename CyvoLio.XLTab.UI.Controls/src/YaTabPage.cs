#region Using Directives

using System;
using System.ComponentModel;
using System.Windows.Forms;

#endregion

namespace CyvoLio.XLTab.UI.Controls
{
	/// <summary>
	/// A page of a <see cref="YaTabControl"/>. Its Text and ImageIndex are shown on its tab.
	/// </summary>
	[ToolboxItem( false )]
	public class YaTabPage : Panel
	{
		private int imageIndex = -1;

		/// <summary>
		/// The caption of the page's tab. Setting it repaints the tab strip.
		/// </summary>
		[Browsable( true ), DesignerSerializationVisibility( DesignerSerializationVisibility.Visible )]
		public override string Text
		{
			get { return base.Text; }
			set { base.Text = value; }
		}

		/// <summary>
		/// Index in the owner's ImageList of the image drawn on the tab; -1 for none.
		/// </summary>
		[DefaultValue( -1 )]
		public int ImageIndex
		{
			get { return imageIndex; }
			set
			{
				imageIndex = value;
				RefreshOwner();
			}
		}

		protected override void OnTextChanged( EventArgs e )
		{
			base.OnTextChanged( e );
			RefreshOwner();
		}

		private void RefreshOwner()
		{
			YaTabControl owner = Parent as YaTabControl;
			if( owner != null )
			{
				owner.PerformLayout();
				owner.Invalidate();
			}
		}
	} // class
} // ns
