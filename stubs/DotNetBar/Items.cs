// Stand-in for the DotNetBar items (BaseItem, ButtonItem, Office2007StartButton, ItemContainer,
// GalleryContainer, LabelItem, ControlContainerItem) and SubItemsCollection: components, not
// controls, that a ButtonX shows as its drop-down menu and a NavigationPane as its buttons.
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;

namespace DevComponents.DotNetBar
{
    public class BaseItem : Component
    {
        public BaseItem() { SubItems = new SubItemsCollection(); }

        public string Name { get; set; } = "";
        public string Text { get; set; } = "";
        public string Tooltip { get; set; } = "";
        public bool GlobalItem { get; set; } = true;
        public bool BeginGroup { get; set; }
        public bool CanCustomize { get; set; } = true;
        public SubItemsCollection SubItems { get; }

        public event EventHandler Click;

        /// <summary>Raises Click, as a click on the item's button or menu entry does.</summary>
        internal void RaiseClick() { Click?.Invoke(this, EventArgs.Empty); }
    }

    /// <summary>The items of a button's drop-down, a container or a navigation pane.</summary>
    public class SubItemsCollection : Collection<BaseItem>
    {
        internal event EventHandler Changed;

        public void AddRange(BaseItem[] items)
        {
            foreach (var i in items) Items.Add(i);
            Changed?.Invoke(this, EventArgs.Empty);
        }

        protected override void InsertItem(int index, BaseItem item)
        {
            base.InsertItem(index, item);
            Changed?.Invoke(this, EventArgs.Empty);
        }
    }

    public class ButtonItem : BaseItem
    {
        private bool isChecked;

        public eButtonStyle ButtonStyle { get; set; }
        public eHotTrackingStyle HotTrackingStyle { get; set; }
        public Image Image { get; set; }
        public Size ImageFixedSize { get; set; }
        /// <summary>Buttons that share an option group are checked one at a time.</summary>
        public string OptionGroup { get; set; } = "";
        public ePersonalizedMenus PersonalizedMenus { get; set; }
        public ePopupSide PopupSide { get; set; }
        public ePopupType PopupType { get; set; }
        public int SubItemsExpandWidth { get; set; } = 12;

        public bool Checked
        {
            get { return isChecked; }
            set
            {
                if (isChecked == value) return;
                isChecked = value;
                CheckedChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        internal event EventHandler CheckedChanged;
    }

    /// <summary>The File button of a ribbon; the program creates one but shows no ribbon.</summary>
    public class Office2007StartButton : ButtonItem
    {
        public bool AutoExpandOnClick { get; set; }
        public int ImagePaddingHorizontal { get; set; }
        public int ImagePaddingVertical { get; set; }
        public bool ShowSubItems { get; set; } = true;
    }

    public class ItemContainer : BaseItem
    {
        public ElementStyle BackgroundStyle { get; } = new ElementStyle();
        public int ItemSpacing { get; set; } = 1;
        public eOrientation LayoutOrientation { get; set; }
        public Size MinimumSize { get; set; }
    }

    public class GalleryContainer : ItemContainer
    {
        public bool EnableGalleryPopup { get; set; } = true;
        public bool MultiLine { get; set; } = true;
        public bool PopupUsesStandardScrollbars { get; set; } = true;
    }

    public class LabelItem : BaseItem
    {
        public eBorderSide BorderSide { get; set; } = eBorderSide.All;
        public eBorderType BorderType { get; set; }
    }

    public class ControlContainerItem : BaseItem
    {
        public bool AllowItemResize { get; set; }
        public eMenuVisibility MenuVisibility { get; set; }
    }
}
