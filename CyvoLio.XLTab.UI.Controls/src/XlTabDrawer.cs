#region Using Directives

using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

#endregion

namespace CyvoLio.XLTab.UI.Controls
{
	/// <summary>
	/// Draws the tabs and scroll buttons of a <see cref="YaTabControl"/> (set as its TabDrawer):
	/// flat tabs whose selected one joins the page, the others set back in the inactive colour.
	/// </summary>
	[ToolboxItem( false )]
	public class XlTabDrawer : Component
	{
		/// <summary>
		/// Draws one tab in bounds. The side of the tab that touches the page is left open when
		/// the tab is active, so the tab and its page read as one.
		/// </summary>
		internal void DrawTab( Graphics g, Rectangle bounds, string text, Font font, Image image,
			Color fill, Color fore, Color border, bool active, DockStyle tabDock )
		{
			bool bottom = tabDock == DockStyle.Bottom;
			if( !active )
			{
				// Inactive tabs stand back two pixels from the page.
				bounds.Height -= 2;
				if( !bottom )
					bounds.Y += 2;
			}
			using( SolidBrush brush = new SolidBrush( fill ) )
				g.FillRectangle( brush, bounds );
			using( Pen pen = new Pen( border ) )
			{
				int far = bottom ? bounds.Bottom - 1 : bounds.Top;
				g.DrawLine( pen, bounds.Left, bounds.Top, bounds.Left, bounds.Bottom - 1 );
				g.DrawLine( pen, bounds.Right - 1, bounds.Top, bounds.Right - 1, bounds.Bottom - 1 );
				g.DrawLine( pen, bounds.Left, far, bounds.Right - 1, far );
			}
			Rectangle textBounds = bounds;
			if( image != null )
			{
				int y = bounds.Y + ( bounds.Height - image.Height ) / 2;
				g.DrawImage( image, bounds.X + 4, y, image.Width, image.Height );
				textBounds.X += image.Width + 3;
				textBounds.Width -= image.Width + 3;
			}
			TextRenderer.DrawText( g, text, font, textBounds, fore,
				TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | TextFormatFlags.EndEllipsis );
		}

		/// <summary>
		/// Draws a scroll button: flat arrows for the Visual Studio 2005 style, classic buttons otherwise.
		/// </summary>
		internal void DrawScrollButton( Graphics g, Rectangle bounds, bool left, bool enabled, YaScrollButtonStyle style )
		{
			if( style != YaScrollButtonStyle.VisualStudio2005 )
			{
				ControlPaint.DrawScrollButton( g, bounds, left ? ScrollButton.Left : ScrollButton.Right,
					enabled ? ButtonState.Normal : ButtonState.Inactive );
				return;
			}
			int cx = bounds.X + bounds.Width / 2, cy = bounds.Y + bounds.Height / 2;
			Point[] arrow = left
				? new Point[] { new Point( cx + 2, cy - 4 ), new Point( cx + 2, cy + 4 ), new Point( cx - 2, cy ) }
				: new Point[] { new Point( cx - 2, cy - 4 ), new Point( cx - 2, cy + 4 ), new Point( cx + 2, cy ) };
			using( SolidBrush brush = new SolidBrush( enabled ? SystemColors.ControlText : SystemColors.GrayText ) )
				g.FillPolygon( brush, arrow );
		}
	} // class
} // ns
