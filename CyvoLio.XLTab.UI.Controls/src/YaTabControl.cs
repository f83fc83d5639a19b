#region Using Directives

using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

#endregion

namespace CyvoLio.XLTab.UI.Controls
{
	/// <summary>
	/// A tab control whose pages are the <see cref="YaTabPage"/> controls added to its Controls.
	/// Only the selected page shows; the tab strip runs along TabDock (top or bottom) and is drawn
	/// by TabDrawer. Clicking a tab selects it; TabChanging is raised before each switch.
	/// </summary>
	public class YaTabControl : Control
	{
		private const int StripMargin = 2;
		private const int ScrollButtonSize = 15;

		private Color activeColor = SystemColors.Control;
		private Color inactiveColor = SystemColors.Window;
		private Color borderColor = SystemColors.ControlDark;
		private DockStyle tabDock = DockStyle.Top;
		private Font tabFont;
		private ImageList imageList;
		private int imageIndex = -1;
		private YaScrollButtonStyle scrollButtonStyle = YaScrollButtonStyle.Auto;
		private XlTabDrawer tabDrawer = new XlTabDrawer();
		private YaTabPage selectedTab;

		// Tab strip geometry, worked out in OnLayout.
		private int firstShownTab;
		private int[] tabWidths = new int[0];
		private Rectangle[] tabBounds = new Rectangle[0];
		private Rectangle tabsArea;
		private Rectangle leftButton;
		private Rectangle rightButton;

		/// <summary>
		/// Raised before the selected tab changes; SelectedTab is still the page being left.
		/// </summary>
		public event TabChangingEventHandler TabChanging;

		public YaTabControl()
		{
			SetStyle( ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint | ControlStyles.ResizeRedraw, true );
			DoubleBuffered = true;
		}

		#region Properties

		/// <summary>Background of the selected tab.</summary>
		public Color ActiveColor
		{
			get { return activeColor; }
			set { activeColor = value; Invalidate(); }
		}

		/// <summary>Background of the other tabs.</summary>
		public Color InactiveColor
		{
			get { return inactiveColor; }
			set { inactiveColor = value; Invalidate(); }
		}

		/// <summary>Colour of the tab and page borders.</summary>
		public Color BorderColor
		{
			get { return borderColor; }
			set { borderColor = value; Invalidate(); }
		}

		/// <summary>Side of the tab strip: DockStyle.Bottom puts it below the pages, anything else above.</summary>
		[DefaultValue( DockStyle.Top )]
		public DockStyle TabDock
		{
			get { return tabDock; }
			set { tabDock = value; PerformLayout(); Invalidate(); }
		}

		/// <summary>Font of the tab captions (the control's Font when not set).</summary>
		public Font TabFont
		{
			get { return tabFont ?? Font; }
			set { tabFont = value; PerformLayout(); Invalidate(); }
		}

		/// <summary>Images shown on the tabs.</summary>
		[DefaultValue( null )]
		public ImageList ImageList
		{
			get { return imageList; }
			set { imageList = value; PerformLayout(); Invalidate(); }
		}

		/// <summary>Image of ImageList shown on the tabs of pages whose own ImageIndex is -1; -1 for none.</summary>
		[DefaultValue( -1 )]
		public int ImageIndex
		{
			get { return imageIndex; }
			set { imageIndex = value; PerformLayout(); Invalidate(); }
		}

		/// <summary>When scroll buttons show if the tabs do not fit the strip.</summary>
		[DefaultValue( YaScrollButtonStyle.Auto )]
		public YaScrollButtonStyle ScrollButtonStyle
		{
			get { return scrollButtonStyle; }
			set { scrollButtonStyle = value; PerformLayout(); Invalidate(); }
		}

		/// <summary>The drawer that paints the tabs.</summary>
		public XlTabDrawer TabDrawer
		{
			get { return tabDrawer; }
			set { tabDrawer = value ?? new XlTabDrawer(); Invalidate(); }
		}

		/// <summary>The page shown; setting it raises TabChanging first, then shows that page.</summary>
		public YaTabPage SelectedTab
		{
			get { return selectedTab; }
			set
			{
				if( value == null || value == selectedTab || value.Parent != this )
					return;
				OnTabChanging( new TabChangingEventArgs() );
				selectedTab = value;
				ShowSelectedTab();
			}
		}

		/// <summary>Position of SelectedTab among the pages; -1 when there is no page.</summary>
		public int SelectedIndex
		{
			get { return Pages.IndexOf( selectedTab ); }
			set
			{
				List<YaTabPage> pages = Pages;
				if( value >= 0 && value < pages.Count )
					SelectedTab = pages[ value ];
			}
		}

		/// <summary>The area of the selected page: the client area less the tab strip and a border.</summary>
		public override Rectangle DisplayRectangle
		{
			get
			{
				Rectangle area = ClientRectangle;
				int strip = StripHeight;
				area.Height -= strip;
				if( tabDock != DockStyle.Bottom )
					area.Y += strip;
				area.Inflate( -StripMargin, -StripMargin );
				if( area.Width < 0 ) area.Width = 0;
				if( area.Height < 0 ) area.Height = 0;
				return area;
			}
		}

		private List<YaTabPage> Pages
		{
			get
			{
				List<YaTabPage> pages = new List<YaTabPage>();
				foreach( Control control in Controls )
				{
					YaTabPage page = control as YaTabPage;
					if( page != null )
						pages.Add( page );
				}
				return pages;
			}
		}

		private int StripHeight
		{
			get
			{
				int height = TabFont.Height + 8;
				if( imageList != null )
					height = Math.Max( height, imageList.ImageSize.Height + 6 );
				return height;
			}
		}

		#endregion

		protected virtual void OnTabChanging( TabChangingEventArgs tcea )
		{
			if( TabChanging != null )
				TabChanging( this, tcea );
		}

		#region Pages

		protected override void OnCreateControl()
		{
			base.OnCreateControl();
			// A layout left pending by SuspendLayout / ResumeLayout(false) places the pages now.
			PerformLayout();
		}

		protected override void OnControlAdded( ControlEventArgs e )
		{
			YaTabPage page = e.Control as YaTabPage;
			if( page != null )
			{
				page.Dock = DockStyle.Fill;
				if( selectedTab == null )
					selectedTab = page;
				page.Visible = page == selectedTab;
			}
			base.OnControlAdded( e );
			Invalidate();
		}

		protected override void OnControlRemoved( ControlEventArgs e )
		{
			if( e.Control == selectedTab )
			{
				List<YaTabPage> pages = Pages;
				selectedTab = pages.Count > 0 ? pages[ 0 ] : null;
				if( selectedTab != null )
					selectedTab.Visible = true;
			}
			base.OnControlRemoved( e );
			PerformLayout();
			Invalidate();
		}

		private void ShowSelectedTab()
		{
			foreach( YaTabPage page in Pages )
				page.Visible = page == selectedTab;
			PerformLayout();
			// Scroll the strip so the selected tab is in view.
			int index = SelectedIndex;
			if( index >= 0 && index < tabWidths.Length && !leftButton.IsEmpty )
			{
				if( index < firstShownTab )
					firstShownTab = index;
				while( firstShownTab < index && WidthOfTabs( firstShownTab, index + 1 ) > tabsArea.Width )
					firstShownTab++;
				PerformLayout();
			}
			Invalidate();
		}

		#endregion

		#region Tab strip

		private int WidthOfTabs( int from, int to )
		{
			int width = 0;
			for( int i = from; i < to; i++ )
				width += tabWidths[ i ];
			return width;
		}

		private Image TabImage( YaTabPage page )
		{
			int index = page.ImageIndex >= 0 ? page.ImageIndex : imageIndex;
			if( imageList == null || index < 0 || index >= imageList.Images.Count )
				return null;
			return imageList.Images[ index ];
		}

		protected override void OnLayout( LayoutEventArgs levent )
		{
			base.OnLayout( levent );
			List<YaTabPage> pages = Pages;
			int strip = StripHeight;
			Rectangle stripBounds = new Rectangle( 0, tabDock == DockStyle.Bottom ? ClientSize.Height - strip - StripMargin : StripMargin,
				ClientSize.Width, strip );

			tabWidths = new int[ pages.Count ];
			for( int i = 0; i < pages.Count; i++ )
			{
				tabWidths[ i ] = TextRenderer.MeasureText( pages[ i ].Text ?? "", TabFont ).Width + 12;
				Image image = TabImage( pages[ i ] );
				if( image != null )
					tabWidths[ i ] += image.Width + 3;
			}

			tabsArea = new Rectangle( stripBounds.X + StripMargin, stripBounds.Y, stripBounds.Width - 2 * StripMargin, strip );
			bool scroll = scrollButtonStyle == YaScrollButtonStyle.Always
				|| ( scrollButtonStyle != YaScrollButtonStyle.Never && WidthOfTabs( 0, pages.Count ) > tabsArea.Width );
			leftButton = rightButton = Rectangle.Empty;
			if( scroll )
			{
				tabsArea.Width -= 2 * ScrollButtonSize + StripMargin;
				int y = stripBounds.Y + ( strip - ScrollButtonSize ) / 2;
				rightButton = new Rectangle( stripBounds.Right - StripMargin - ScrollButtonSize, y, ScrollButtonSize, ScrollButtonSize );
				leftButton = new Rectangle( rightButton.X - ScrollButtonSize, y, ScrollButtonSize, ScrollButtonSize );
			}
			else
				firstShownTab = 0;
			firstShownTab = Math.Max( 0, Math.Min( firstShownTab, pages.Count - 1 ) );

			tabBounds = new Rectangle[ pages.Count ];
			int x = tabsArea.X - WidthOfTabs( 0, firstShownTab );
			for( int i = 0; i < pages.Count; i++ )
			{
				// The tabs overlap the page border by a pixel so the selected one joins its page.
				tabBounds[ i ] = new Rectangle( x, tabDock == DockStyle.Bottom ? stripBounds.Y - 1 : stripBounds.Y + 1, tabWidths[ i ], strip );
				x += tabWidths[ i ];
			}
		}

		protected override void OnPaint( PaintEventArgs e )
		{
			base.OnPaint( e );
			Graphics g = e.Graphics;
			List<YaTabPage> pages = Pages;
			if( pages.Count != tabBounds.Length )
				return;
			// Inactive tabs, then the page border over their inner edge, then the selected tab
			// over the border, so only the selected tab joins its page.
			Rectangle tabsClip = new Rectangle( tabsArea.X, 0, tabsArea.Width, ClientSize.Height );
			g.SetClip( tabsClip );
			for( int i = 0; i < pages.Count; i++ )
				if( pages[ i ] != selectedTab )
					DrawTab( g, pages[ i ], tabBounds[ i ], false );
			g.ResetClip();
			Rectangle page = DisplayRectangle;
			page.Inflate( 1, 1 );
			using( Pen pen = new Pen( borderColor ) )
				g.DrawRectangle( pen, page.X, page.Y, page.Width - 1, page.Height - 1 );
			int selected = pages.IndexOf( selectedTab );
			if( selected >= 0 )
			{
				g.SetClip( tabsClip );
				DrawTab( g, selectedTab, tabBounds[ selected ], true );
				g.ResetClip();
			}

			if( !leftButton.IsEmpty )
			{
				tabDrawer.DrawScrollButton( g, leftButton, true, firstShownTab > 0, scrollButtonStyle );
				tabDrawer.DrawScrollButton( g, rightButton, false, CanScrollRight, scrollButtonStyle );
			}
		}

		private void DrawTab( Graphics g, YaTabPage page, Rectangle bounds, bool active )
		{
			tabDrawer.DrawTab( g, bounds, page.Text, TabFont, TabImage( page ),
				active ? activeColor : inactiveColor, ForeColor, borderColor, active, tabDock );
		}

		private bool CanScrollRight
		{
			get { return WidthOfTabs( firstShownTab, tabWidths.Length ) > tabsArea.Width; }
		}

		protected override void OnMouseDown( MouseEventArgs e )
		{
			base.OnMouseDown( e );
			if( e.Button != MouseButtons.Left )
				return;
			if( leftButton.Contains( e.Location ) || rightButton.Contains( e.Location ) )
			{
				if( leftButton.Contains( e.Location ) && firstShownTab > 0 )
					firstShownTab--;
				else if( rightButton.Contains( e.Location ) && CanScrollRight )
					firstShownTab++;
				PerformLayout();
				Invalidate();
				return;
			}
			// Tabs scrolled out of the strip are hidden under the scroll buttons or the left edge.
			if( e.X < tabsArea.X || e.X >= tabsArea.Right )
				return;
			List<YaTabPage> pages = Pages;
			for( int i = 0; i < tabBounds.Length && i < pages.Count; i++ )
			{
				if( tabBounds[ i ].Contains( e.Location ) )
				{
					SelectedTab = pages[ i ];
					return;
				}
			}
		}

		#endregion
	} // class
} // ns
