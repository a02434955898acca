// Stand-in for the Infragistics toolbars manager (namespace Infragistics.Win.UltraWinToolbars), a commercial
// library that cannot be had: the tools are kept as the designer defines them (a root tool per key holding
// the shared caption, image and shortcut; instances of it on toolbars and popup menus), and at EndInit each
// toolbar is shown in the form's dock area of its manager as a plain Windows Forms MenuStrip or ToolStrip.
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinToolbars
{
    public enum DockedPosition { Top, Bottom, Left, Right }

    public enum DropDownArrowStyle { Default }

    public enum PopupStyle { Default, Menu }

    public enum RuntimeCustomizationOptions { None }

    public enum ToolDisplayStyle { Default, ImageAndText }

    public class AppearancesSmall
    {
        public Appearance Appearance { get; set; }
    }

    /// <summary>
    /// What all instances of a tool key share.
    /// </summary>
    public class SharedProps
    {
        public string Caption { get; set; } = "";

        public AppearancesSmall AppearancesSmall { get; } = new AppearancesSmall();

        public ToolDisplayStyle DisplayStyle { get; set; }

        public Shortcut Shortcut { get; set; }
    }

    /// <summary>
    /// What belongs to one instance of a tool on a toolbar or menu.
    /// </summary>
    public class InstanceProps
    {
        /// <summary>
        /// A separator goes before this instance.
        /// </summary>
        public bool IsFirstInGroup { get; set; }
    }

    public abstract class ToolBase
    {
        protected ToolBase(string key)
        {
            Key = key;
        }

        public string Key { get; }

        public SharedProps SharedPropsInternal { get; } = new SharedProps();

        public InstanceProps InstanceProps { get; } = new InstanceProps();
    }

    public class ButtonTool : ToolBase
    {
        public ButtonTool(string key) : base(key)
        {
        }
    }

    public class LabelTool : ToolBase
    {
        public LabelTool(string key) : base(key)
        {
        }
    }

    public class PopupMenuTool : ToolBase
    {
        public PopupMenuTool(string key) : base(key)
        {
        }

        public DropDownArrowStyle DropDownArrowStyle { get; set; }

        public ToolsCollection Tools { get; } = new ToolsCollection();
    }

    public class ToolsCollection : RangeCollection<ToolBase>
    {
        internal ToolBase Find(string key)
        {
            foreach (ToolBase tool in this)
            {
                if (tool.Key == key)
                    return tool;
            }
            return null;
        }
    }

    public class ToolbarSettings
    {
        public DefaultableBoolean AllowCustomize { get; set; }

        public DefaultableBoolean AllowDockBottom { get; set; }

        public DefaultableBoolean AllowDockLeft { get; set; }

        public DefaultableBoolean AllowDockRight { get; set; }

        public DefaultableBoolean AllowDockTop { get; set; }

        public DefaultableBoolean AllowFloating { get; set; }

        public DefaultableBoolean AllowHiding { get; set; }

        public DefaultableBoolean FillEntireRow { get; set; }
    }

    public class UltraToolbar
    {
        public UltraToolbar(string key)
        {
            Key = key;
        }

        public string Key { get; }

        public int DockedColumn { get; set; }

        public int DockedRow { get; set; }

        /// <summary>
        /// The toolbar is the form's menu bar.
        /// </summary>
        public bool IsMainMenuBar { get; set; }

        public ToolsCollection NonInheritedTools { get; } = new ToolsCollection();

        public ToolbarSettings Settings { get; } = new ToolbarSettings();

        public string Text { get; set; } = "";
    }

    public class ToolbarsCollection : RangeCollection<UltraToolbar>
    {
    }

    public class MenuSettings
    {
        public PopupStyle PopupStyle { get; set; }
    }

    public class UltraToolbarsManager : Component, ISupportInitialize
    {
        public UltraToolbarsManager(IContainer container)
        {
            container.Add(this);
        }

        public int DesignerFlags { get; set; }

        /// <summary>
        /// The form whose dock areas show the toolbars.
        /// </summary>
        public Control DockWithinContainer { get; set; }

        public Type DockWithinContainerBaseType { get; set; }

        public MenuSettings MenuSettings { get; } = new MenuSettings();

        public RuntimeCustomizationOptions RuntimeCustomizationOptions { get; set; }

        public int ShowFullMenusDelay { get; set; }

        public ToolbarsCollection Toolbars { get; } = new ToolbarsCollection();

        /// <summary>
        /// The root tools: one per key, holding what the instances of the key share.
        /// </summary>
        public ToolsCollection Tools { get; } = new ToolsCollection();

        void ISupportInitialize.BeginInit()
        {
        }

        void ISupportInitialize.EndInit()
        {
            if (DockWithinContainer == null)
                return;
            UltraToolbarsDockArea top = null;
            foreach (Control control in DockWithinContainer.Controls)
            {
                var area = control as UltraToolbarsDockArea;
                if (area != null && area.ToolbarsManager == this && area.DockedPosition == DockedPosition.Top)
                    top = area;
            }
            if (top == null)
                return;
            foreach (UltraToolbar toolbar in Toolbars)
            {
                ToolStrip strip = toolbar.IsMainMenuBar ? new MenuStrip() : new ToolStrip();
                strip.Name = toolbar.Key;
                strip.Text = toolbar.Text;
                strip.BackColor = top.BackColor;
                strip.Dock = DockStyle.Top;
                foreach (ToolBase tool in toolbar.NonInheritedTools)
                    AddItem(strip.Items, tool);
                top.Controls.Add(strip);
                top.Height = strip.PreferredSize.Height * top.Controls.Count;
            }
        }

        private void AddItem(ToolStripItemCollection items, ToolBase instance)
        {
            ToolBase root = Tools.Find(instance.Key) ?? instance;
            if (instance.InstanceProps.IsFirstInGroup && items.Count > 0)
                items.Add(new ToolStripSeparator());
            if (root is LabelTool)
            {
                items.Add(new ToolStripLabel(root.SharedPropsInternal.Caption) { Name = root.Key });
                return;
            }
            var item = new ToolStripMenuItem(root.SharedPropsInternal.Caption) { Name = root.Key };
            Appearance appearance = root.SharedPropsInternal.AppearancesSmall.Appearance;
            if (appearance != null)
                item.Image = appearance.ImageValue;
            if (root.SharedPropsInternal.Shortcut != Shortcut.None)
                item.ShortcutKeys = (Keys)root.SharedPropsInternal.Shortcut;
            var popup = root as PopupMenuTool;
            if (popup != null)
            {
                foreach (ToolBase child in popup.Tools)
                    AddItem(item.DropDownItems, child);
            }
            items.Add(item);
        }
    }

    /// <summary>
    /// The strip along one side of the form that holds the toolbars docked there.
    /// </summary>
    public class UltraToolbarsDockArea : Control
    {
        private DockedPosition _dockedPosition;

        public UltraToolbarsDockArea()
        {
            Dock = DockStyle.Top;
        }

        public DockedPosition DockedPosition
        {
            get { return _dockedPosition; }
            set
            {
                _dockedPosition = value;
                Dock = value == DockedPosition.Top ? DockStyle.Top : value == DockedPosition.Bottom ? DockStyle.Bottom :
                    value == DockedPosition.Left ? DockStyle.Left : DockStyle.Right;
            }
        }

        public UltraToolbarsManager ToolbarsManager { get; set; }
    }
}
