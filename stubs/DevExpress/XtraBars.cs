// Stand-in for DevExpress XtraBars and Ribbon (bar items, popup menus, RibbonForm, RibbonControl, RibbonStatusBar) on plain Windows Forms.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.LookAndFeel;
using DevExpress.Utils;
using DevExpress.XtraBars.Ribbon;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraBars
{
    public enum BarItemVisibility { Always, Never }
    public enum BarItemLinkAlignment { Default, Right }
    public enum BarButtonStyle { Default, DropDown }
    public enum MenuDrawMode { Default, LargeImagesText }

    public delegate void ItemClickEventHandler(object sender, ItemClickEventArgs e);

    public class ItemClickEventArgs : EventArgs
    {
        public ItemClickEventArgs(BarItem item) { Item = item; }
        public BarItem Item { get; }
    }

    // An item is shown as a button (large on ribbon pages, small on toolbars and the status bar)
    // or as a menu entry; every shown button follows the item's caption, image, state and visibility.
    public class BarItem : Component
    {
        string caption;
        Image glyph, largeGlyph;
        BarItemVisibility visibility;
        RibbonControl ribbon;
        readonly List<CheckBox> views = new List<CheckBox>();

        public string Caption { get { return caption; } set { caption = value; Changed(); } }
        public Image Glyph { get { return glyph; } set { glyph = value; Changed(); } }
        public Image LargeGlyph { get { return largeGlyph; } set { largeGlyph = value == null ? null : Fit(value, 32); Changed(); } }
        public BarItemVisibility Visibility { get { return visibility; } set { visibility = value; Changed(); } }
        public int Id { get; set; }
        public int ImageIndex { get; set; } = -1;
        public int LargeImageIndex { get; set; } = -1;
        public string Name { get; set; }
        public string Description { get; set; }
        public object Tag { get; set; }
        public BarItemLinkAlignment Alignment { get; set; }
        public RibbonItemStyles RibbonStyle { get; set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public event ItemClickEventHandler ItemClick;

        internal RibbonControl Ribbon { get { return ribbon; } set { ribbon = value; Changed(); } }
        internal virtual bool IsDown { get { return false; } }
        internal virtual bool Flat { get { return false; } }
        internal Image SmallImage { get { return glyph ?? Pick(ribbon?.Images, ImageIndex, 16); } }
        internal Image LargeImage { get { return largeGlyph ?? Pick(ribbon?.LargeImages, LargeImageIndex, 32) ?? SmallImage; } }

        internal virtual void OnClick(Control view)
        {
            ItemClick?.Invoke(this, new ItemClickEventArgs(this));
        }

        internal Control CreateView(bool large)
        {
            var b = new CheckBox
            {
                Appearance = System.Windows.Forms.Appearance.Button, AutoCheck = false, AutoSize = true, Tag = large,
                TextImageRelation = large ? TextImageRelation.ImageAboveText : TextImageRelation.ImageBeforeText,
            };
            if (large) b.MinimumSize = new Size(Math.Max(64, (this as BarButtonItem)?.LargeWidth ?? 0), 64);
            if (Flat) { b.FlatStyle = FlatStyle.Flat; b.FlatAppearance.BorderSize = 0; }
            b.Click += (s, e) => OnClick(b);
            b.Disposed += (s, e) => views.Remove(b);
            views.Add(b);
            Show(b);
            return b;
        }

        internal virtual ToolStripItem CreateMenuItem()
        {
            var m = new ToolStripMenuItem(caption, SmallImage) { Available = visibility == BarItemVisibility.Always };
            m.Click += (s, e) => OnClick(null);
            return m;
        }

        internal static void ShowMenu(IEnumerable<BarItem> items, Control under)
        {
            var menu = new ContextMenuStrip();
            foreach (var item in items) menu.Items.Add(item.CreateMenuItem());
            menu.Show(under, new Point(0, under.Height));
        }

        internal void Changed()
        {
            foreach (var b in views) Show(b);
        }

        void Show(CheckBox b)
        {
            b.Text = caption;
            b.Image = (bool)b.Tag ? LargeImage : SmallImage;
            b.Checked = IsDown;
            b.Visible = visibility == BarItemVisibility.Always;
        }

        static Image Pick(ImageList list, int index, int size)
        {
            return list != null && index >= 0 && index < list.Images.Count ? Fit(list.Images[index], size) : null;
        }

        static Image Fit(Image image, int size)
        {
            return image.Width <= size && image.Height <= size ? image : new Bitmap(image, size, size);
        }
    }

    public class BarButtonItem : BarItem
    {
        bool down;
        public bool Down { get { return down; } set { down = value; Changed(); } }
        public int LargeWidth { get; set; }
        public BarButtonStyle ButtonStyle { get; set; }
        internal override bool IsDown { get { return down; } }
    }

    public class BarStaticItem : BarItem
    {
        public StringAlignment TextAlignment { get; set; }
        internal override bool Flat { get { return true; } }
    }

    public class BarLinkContainerItem : BarItem { }

    public class BarButtonGroup : BarItem { }

    public class LinkPersistInfo
    {
        public LinkPersistInfo(BarItem item) { Item = item; }
        public BarItem Item { get; }
    }

    // A sub item opens a menu of its links.
    public class BarSubItem : BarItem
    {
        public List<LinkPersistInfo> LinksPersistInfo { get; } = new List<LinkPersistInfo>();
        public MenuDrawMode MenuDrawMode { get; set; }

        internal override void OnClick(Control view)
        {
            base.OnClick(view);
            if (view != null) ShowMenu(LinksPersistInfo.Select(l => l.Item), view);
        }

        internal override ToolStripItem CreateMenuItem()
        {
            var m = new ToolStripMenuItem(Caption, SmallImage) { Available = Visibility == BarItemVisibility.Always };
            foreach (var link in LinksPersistInfo) m.DropDownItems.Add(link.Item.CreateMenuItem());
            return m;
        }
    }

    public class PopupMenu : Component, ISupportInitialize
    {
        public PopupMenu() { }
        public PopupMenu(IContainer container) { container?.Add(this); }
        public ItemCollection<BarItem> ItemLinks { get; } = new ItemCollection<BarItem>();
        public string Name { get; set; }
        public RibbonControl Ribbon { get; set; }
        public bool ShowCaption { get; set; }
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }

    public class BarManagerCategory
    {
        public BarManagerCategory(string name, Guid guid) { Name = name; Guid = guid; }
        public string Name { get; }
        public Guid Guid { get; }
    }

    public class DockingAppearances
    {
        public AppearanceObject ActiveTab { get; } = new AppearanceObject();
        public AppearanceObject HidePanelButtonActive { get; } = new AppearanceObject();
        public AppearanceObject PanelCaptionActive { get; } = new AppearanceObject();
    }

    public class BarProperties
    {
        public bool AllowLinkLighting { get; set; } = true;
    }

    // Looks only: the values are held.
    public class BarAndDockingController : Component, ISupportInitialize
    {
        public BarAndDockingController(IContainer container) { container?.Add(this); }
        public DockingAppearances AppearancesDocking { get; } = new DockingAppearances();
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        public BarProperties PropertiesBar { get; } = new BarProperties();
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }
}

namespace DevExpress.XtraBars.Ribbon
{
    public enum RibbonItemStyles { Default, Large }
    public enum ShowPageHeadersMode { Default, Hide }

    public class RibbonForm : Form
    {
        RibbonControl ribbon;
        RibbonStatusBar statusBar;

        public RibbonControl Ribbon { get { return ribbon; } set { ribbon = value; Attach(value); } }
        public RibbonStatusBar StatusBar { get { return statusBar; } set { statusBar = value; Attach(value); } }

        void Attach(Control c)
        {
            if (c != null && c.Parent == null) Controls.Add(c);
        }
    }

    public class RibbonPage : Component
    {
        public RibbonPage()
        {
            Groups.Added = g => g.Page = this;
            Groups.Changed = () => Ribbon?.BuildPages();
        }

        public string Text { get; set; }
        public string Name { get; set; }
        public ItemCollection<RibbonPageGroup> Groups { get; } = new ItemCollection<RibbonPageGroup>();
        internal RibbonControl Ribbon;
    }

    public class RibbonPageGroup : Component
    {
        public RibbonPageGroup()
        {
            ItemLinks.Changed = () => Page?.Ribbon?.BuildPages();
        }

        public string Text { get; set; }
        public string Name { get; set; }
        public bool ShowCaptionButton { get; set; } = true;
        public ItemCollection<BarItem> ItemLinks { get; } = new ItemCollection<BarItem>();
        internal RibbonPage Page;
    }

    public class ApplicationMenu : PopupMenu
    {
        public ApplicationMenu(IContainer container) : base(container) { }
        public object BottomPaneControlContainer { get; set; }
        public object RightPaneControlContainer { get; set; }
        public bool ShowRightPane { get; set; }
    }

    public class RibbonQuickAccessToolbar
    {
        public ItemCollection<BarItem> ItemLinks { get; } = new ItemCollection<BarItem>();
    }

    // The ribbon: a top row with the application button (opens the application menu) and the toolbar's
    // links, under it one tab per page, each holding its groups' links as large buttons.
    public class RibbonControl : Control
    {
        const int RibbonHeight = 136;
        readonly FlowLayoutPanel bar = new FlowLayoutPanel { Dock = DockStyle.Top, Height = 30, WrapContents = false };
        readonly TabControl tabs = new TabControl { Dock = DockStyle.Fill };
        readonly Button appButton = new Button { Size = new Size(40, 24) };
        Image icon;

        public RibbonControl()
        {
            Controls.Add(tabs);
            Controls.Add(bar);
            bar.Controls.Add(appButton);
            appButton.Click += (s, e) =>
            {
                var menu = ApplicationButtonDropDownControl as PopupMenu;
                if (menu != null) BarItem.ShowMenu(menu.ItemLinks, appButton);
            };
            Dock = DockStyle.Top;
            Height = RibbonHeight;
            Pages.Added = p => p.Ribbon = this;
            Pages.Changed = BuildPages;
            Items.Added = i => i.Ribbon = this;
            Toolbar.ItemLinks.Changed = BuildToolbar;
        }

        public object ApplicationButtonDropDownControl { get; set; }
        public Image ApplicationIcon
        {
            get { return icon; }
            set { icon = value; appButton.Image = value == null ? null : new Bitmap(value, 20, 20); }
        }
        public List<BarManagerCategory> Categories { get; } = new List<BarManagerCategory>();
        public BarAndDockingController Controller { get; set; }
        public ImageList Images { get; set; }
        public ImageList LargeImages { get; set; }
        public ItemCollection<BarItem> Items { get; } = new ItemCollection<BarItem>();
        public int MaxItemId { get; set; }
        public ItemCollection<RibbonPage> Pages { get; } = new ItemCollection<RibbonPage>();
        public List<RepositoryItem> RepositoryItems { get; } = new List<RepositoryItem>();
        public ShowPageHeadersMode ShowPageHeadersMode { get; set; }
        public RibbonStatusBar StatusBar { get; set; }
        public RibbonQuickAccessToolbar Toolbar { get; } = new RibbonQuickAccessToolbar();

        public RibbonPage SelectedPage
        {
            get { int i = tabs.SelectedIndex; return i >= 0 && i < Pages.Count ? Pages[i] : null; }
            set { int i = Pages.IndexOf(value); if (i >= 0) tabs.SelectedIndex = i; }
        }

        protected override void SetBoundsCore(int x, int y, int width, int height, BoundsSpecified specified)
        {
            base.SetBoundsCore(x, y, width, RibbonHeight, specified);
        }

        internal void BuildPages()
        {
            int selected = tabs.SelectedIndex;
            var old = tabs.TabPages.Cast<TabPage>().ToArray();
            tabs.TabPages.Clear();
            foreach (var tab in old) tab.Dispose();
            foreach (var page in Pages)
            {
                var flow = new FlowLayoutPanel { Dock = DockStyle.Fill, WrapContents = false, AutoScroll = true };
                foreach (var group in page.Groups)
                {
                    var links = new FlowLayoutPanel { AutoSize = true, WrapContents = false, Margin = new Padding(0, 0, 4, 0) };
                    foreach (var item in group.ItemLinks) links.Controls.Add(item.CreateView(true));
                    flow.Controls.Add(links);
                }
                var tab = new TabPage(page.Text ?? "");
                tab.Controls.Add(flow);
                tabs.TabPages.Add(tab);
            }
            if (selected >= 0 && selected < tabs.TabCount) tabs.SelectedIndex = selected;
        }

        void BuildToolbar()
        {
            foreach (var c in bar.Controls.Cast<Control>().Where(c => c != appButton).ToArray()) c.Dispose();
            foreach (var item in Toolbar.ItemLinks) bar.Controls.Add(item.CreateView(false));
        }
    }

    // The status bar: docked at the bottom, its links in a row, right-aligned links on the right.
    public class RibbonStatusBar : Control
    {
        readonly FlowLayoutPanel left = new FlowLayoutPanel { Dock = DockStyle.Fill, WrapContents = false };
        readonly FlowLayoutPanel right = new FlowLayoutPanel
        {
            Dock = DockStyle.Right, AutoSize = true, AutoSizeMode = AutoSizeMode.GrowAndShrink, WrapContents = false,
        };

        public RibbonStatusBar()
        {
            Controls.Add(left);
            Controls.Add(right);
            Dock = DockStyle.Bottom;
            Height = 27;
            ItemLinks.Changed = () =>
            {
                foreach (var c in left.Controls.Cast<Control>().Concat(right.Controls.Cast<Control>()).ToArray()) c.Dispose();
                foreach (var item in ItemLinks)
                    (item.Alignment == BarItemLinkAlignment.Right ? right : left).Controls.Add(item.CreateView(false));
            };
        }

        public ItemCollection<BarItem> ItemLinks { get; } = new ItemCollection<BarItem>();
        public RibbonControl Ribbon { get; set; }
    }
}
