// Stand-in for Guna.UI2.WinForms (a commercial control library that is not served): the controls
// the program's designer files create, as subclasses of the matching WinForms controls, with only
// the members those files set or call. Radii and states are kept, not drawn; panels, control boxes
// and buttons draw their fill colour.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Guna.UI2.WinForms.Enums;

namespace Guna.UI2.WinForms.Enums
{
    public enum ControlBoxType { CloseBox, MaximizeBox, MinimizeBox }

    public enum ButtonMode { DefaultButton, RadioButton, ToogleButton }
}

namespace Guna.UI2.WinForms
{
    /// <summary>Rounds the corners of its target control; here it only keeps the target.</summary>
    public class Guna2Elipse : Component
    {
        public Guna2Elipse() { }

        public Guna2Elipse(IContainer container) => container.Add(this);

        public Control TargetControl { get; set; }
    }

    /// <summary>A window button: closes, minimises or maximises (and restores) its form.</summary>
    public class Guna2ControlBox : Control
    {
        public ControlBoxType ControlBoxType { get; set; } = ControlBoxType.CloseBox;
        public Color FillColor { get; set; }
        public Color IconColor { get; set; }

        /// <summary>Draws its fill and its icon: a cross, a bar or a square.</summary>
        protected override void OnPaint(PaintEventArgs e)
        {
            e.Graphics.Clear(FillColor.IsEmpty ? BackColor : FillColor);
            using var pen = new Pen(IconColor.IsEmpty ? ForeColor : IconColor, 1.5f);
            var x = Width / 2;
            var y = Height / 2;
            if (ControlBoxType == ControlBoxType.CloseBox)
            {
                e.Graphics.DrawLine(pen, x - 5, y - 5, x + 5, y + 5);
                e.Graphics.DrawLine(pen, x - 5, y + 5, x + 5, y - 5);
            }
            else if (ControlBoxType == ControlBoxType.MinimizeBox)
                e.Graphics.DrawLine(pen, x - 5, y + 4, x + 5, y + 4);
            else
                e.Graphics.DrawRectangle(pen, x - 5, y - 5, 10, 10);
        }

        protected override void OnClick(System.EventArgs e)
        {
            base.OnClick(e);
            var form = FindForm();
            if (form == null) return;
            switch (ControlBoxType)
            {
                case ControlBoxType.CloseBox:
                    form.Close();
                    break;
                case ControlBoxType.MinimizeBox:
                    form.WindowState = FormWindowState.Minimized;
                    break;
                default:
                    form.WindowState = form.WindowState == FormWindowState.Maximized ? FormWindowState.Normal : FormWindowState.Maximized;
                    break;
            }
        }
    }

    public class Guna2Panel : Panel
    {
        public Color FillColor { get; set; }

        protected override void OnPaintBackground(PaintEventArgs e)
        {
            if (FillColor.IsEmpty)
                base.OnPaintBackground(e);
            else
                e.Graphics.Clear(FillColor);
        }
    }

    public class Guna2GroupBox : GroupBox
    {
        public Padding CustomBorderThickness { get; set; }
    }

    /// <summary>
    /// Guna2Separator and Guna2VSeparator draw nothing in this stub, unlike Guna, where they draw a
    /// horizontal and a vertical line.
    /// </summary>
    public class Guna2Separator : Control { }

    public class Guna2VSeparator : Control { }

    /// <summary>Colours of one visual state of a control.</summary>
    public class StateStyle
    {
        public Color FillColor { get; set; }
        public Color BorderColor { get; set; }
        public Color CustomBorderColor { get; set; }
        public Color ForeColor { get; set; }
        public Color PlaceholderForeColor { get; set; }
        public int BorderRadius { get; set; }
        public int BorderThickness { get; set; }
        public Size ImageSize { get; set; }
    }

    public class Guna2Button : Button
    {
        public int BorderRadius { get; set; }
        public ButtonMode ButtonMode { get; set; }

        /// <summary>The colour behind the text: the button's face.</summary>
        public Color FillColor { get => BackColor; set => BackColor = value; }

        public Size ImageSize { get; set; }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)] public StateStyle CheckedState { get; } = new StateStyle();
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)] public StateStyle HoverState { get; } = new StateStyle();
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)] public StateStyle DisabledState { get; } = new StateStyle();
    }

    public class Guna2ImageButton : Button
    {
        /// <summary>
        /// ImageOffset and ImageRotate are kept but not applied here, while Guna's image button
        /// shifts and rotates its image by them.
        /// </summary>
        public Point ImageOffset { get; set; }
        public float ImageRotate { get; set; }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)] public StateStyle CheckedState { get; } = new StateStyle();
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)] public StateStyle HoverState { get; } = new StateStyle();
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)] public StateStyle PressedState { get; } = new StateStyle();
    }

    public class Guna2TextBox : TextBox
    {
        public int BorderRadius { get; set; }
        /// <summary>
        /// The placeholder is only stored here, so an empty box shows nothing. Guna's text box
        /// shows PlaceholderText in its placeholder colour until text is entered.
        /// </summary>
        public string PlaceholderText { get; set; }
        public Image IconLeft { get; set; }

        /// <summary>The text the box starts with.</summary>
        public string DefaultText { get => Text; set => Text = value; }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)] public StateStyle DisabledState { get; } = new StateStyle();
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)] public StateStyle FocusedState { get; } = new StateStyle();
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)] public StateStyle HoverState { get; } = new StateStyle();
    }

    /// <summary>Owner-drawn like the original, so it draws its items' text itself.</summary>
    public class Guna2ComboBox : ComboBox
    {
        /// <summary>A transparent background shows the parent's, as an unset one does.</summary>
        public override Color BackColor { get => base.BackColor; set => base.BackColor = value.A < 255 ? Color.Empty : value; }

        /// <summary>
        /// FillColor is only stored in this stub, while Guna's combo box paints its face with it.
        /// </summary>
        public Color FillColor { get; set; }
        public Color FocusedColor { get; set; }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)] public StateStyle FocusedState { get; } = new StateStyle();

        protected override void OnDrawItem(DrawItemEventArgs e)
        {
            e.DrawBackground();
            if (e.Index >= 0)
                TextRenderer.DrawText(e.Graphics, GetItemText(Items[e.Index]), Font, e.Bounds, e.ForeColor, TextFormatFlags.VerticalCenter);
            base.OnDrawItem(e);
        }
    }

    /// <summary>A check box without a caption; a click checks or unchecks it before Click runs.</summary>
    public class Guna2CustomCheckBox : CheckBox
    {
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)] public StateStyle CheckedState { get; } = new StateStyle();
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)] public StateStyle UncheckedState { get; } = new StateStyle();
    }

    /// <summary>Theme colours of the grid; the DataGridView's own styles do the drawing.</summary>
    public class DataGridViewTheme
    {
        public class CellStyle
        {
            public Color BackColor { get; set; }
            public Color ForeColor { get; set; }
            public Color SelectionBackColor { get; set; }
            public Color SelectionForeColor { get; set; }
            public Font Font { get; set; }
            public int Height { get; set; }
        }

        public class HeaderCellStyle : CellStyle
        {
            public DataGridViewHeaderBorderStyle BorderStyle { get; set; }
            public DataGridViewColumnHeadersHeightSizeMode HeaightSizeMode { get; set; }
        }

        public class RowsCellStyle : CellStyle
        {
            public DataGridViewCellBorderStyle BorderStyle { get; set; }
        }

        public Color BackColor { get; set; }
        public Color GridColor { get; set; }
        public bool ReadOnly { get; set; }
        public CellStyle AlternatingRowsStyle { get; } = new CellStyle();
        public HeaderCellStyle HeaderStyle { get; } = new HeaderCellStyle();
        public RowsCellStyle RowsStyle { get; } = new RowsCellStyle();
    }

    public class Guna2DataGridView : DataGridView
    {
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)] public DataGridViewTheme ThemeStyle { get; } = new DataGridViewTheme();
    }
}
