/*
 * Builds a panel that collapses: a 25-pixel header panel is docked above a content panel. The
 * header is painted with a horizontal gradient, a +/- sign, an optional image and text. Clicking
 * the header flips Collapsed, which hides or shows the content panel and repaints the header. Each
 * header appearance property stores its value and invalidates the header, so Header_Paint picks up
 * the change on the next paint.
 */
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace ShipBridge.ExtensibilityCSharp.SCControls
{
    /// <summary>
    /// A clickable header over ContainerPanel. Collapsing hides ContainerPanel, so an auto-sized
    /// panel shrinks to its header.
    /// </summary>
    public class CollapsiblePanel : Panel
    {
        /// <summary>
        /// Sets the height of the header and the width of the square that holds the +/- sign at its
        /// right.
        /// </summary>
        const int _HEADER_HEIGHT = 25;

        private readonly Panel _header;
        private readonly Panel _containerPanel;
        private bool _collapsed;
        private Color _headerBackColorStart = SystemColors.ControlLight;
        private Color _headerBackColorEnd = SystemColors.Control;
        private Font _headerFont = SystemFonts.DefaultFont;
        private Image? _headerImage;
        private string _headerText = string.Empty;
        private bool _headerTextAutoEllipsis;
        private Color _headerTextColor = SystemColors.ControlText;
        private bool _showHeaderSeparator;

        public CollapsiblePanel()
        {
            _containerPanel = new Panel { Name = "pnlMain", Dock = DockStyle.Top };
            // The click handler toggles through the Collapsed setter, so the sign is repainted
            // along with the change in visibility.
            _header = new Panel { Name = "pnlHeader", Dock = DockStyle.Top, Height = _HEADER_HEIGHT, Cursor = Cursors.Hand };
            _header.Paint += Header_Paint;
            _header.Click += (sender, e) => Collapsed = !Collapsed;
            // Added last, so it is docked first and stays above the container.
            Controls.Add(_containerPanel);
            Controls.Add(_header);
        }

        public Panel ContainerPanel => _containerPanel;

        /// <summary>
        /// Milliseconds between animation steps; the panel opens and closes in one step.
        /// </summary>
        public int AnimationInterval { get; set; }

        public bool Collapsed
        {
            get => _collapsed;
            set
            {
                _collapsed = value;
                _containerPanel.Visible = !value;
                _header.Invalidate();
            }
        }

        public Color HeaderBackColorStart { get => _headerBackColorStart; set { _headerBackColorStart = value; _header.Invalidate(); } }
        public Color HeaderBackColorEnd { get => _headerBackColorEnd; set { _headerBackColorEnd = value; _header.Invalidate(); } }
        public Font HeaderFont { get => _headerFont; set { _headerFont = value; _header.Invalidate(); } }
        public Image? HeaderImage { get => _headerImage; set { _headerImage = value; _header.Invalidate(); } }
        /// <summary>
        /// Null is stored as empty, which keeps HeaderText non-null.
        /// </summary>
        public string HeaderText { get => _headerText; set { _headerText = value ?? string.Empty; _header.Invalidate(); } }
        public bool HeaderTextAutoEllipsis { get => _headerTextAutoEllipsis; set { _headerTextAutoEllipsis = value; _header.Invalidate(); } }
        public Color HeaderTextColor { get => _headerTextColor; set { _headerTextColor = value; _header.Invalidate(); } }
        public bool ShowHeaderSeparator { get => _showHeaderSeparator; set { _showHeaderSeparator = value; _header.Invalidate(); } }

        private void Header_Paint(object sender, PaintEventArgs e)
        {
            var bounds = _header.ClientRectangle;
            // Skips painting a header of zero size, because a LinearGradientBrush cannot be built
            // on an empty rectangle.
            if (bounds.Width <= 0 || bounds.Height <= 0)
                return;
            using (var brush = new LinearGradientBrush(bounds, _headerBackColorStart, _headerBackColorEnd, LinearGradientMode.Horizontal))
                e.Graphics.FillRectangle(brush, bounds);

            // The sign at the right tells what a click does: + opens, - closes.
            var sign = new Rectangle(bounds.Right - _HEADER_HEIGHT, 0, _HEADER_HEIGHT, bounds.Height);
            TextRenderer.DrawText(e.Graphics, _collapsed ? "+" : "-", _headerFont, sign, _headerTextColor,
                TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);

            // Text starts 4 pixels in. An image moves it right by the image width plus a 4-pixel
            // gap, e.g. a 16-pixel image puts the text at 24.
            int left = 4;
            if (_headerImage != null)
            {
                // The image is drawn at its own size and centred vertically: a 16-pixel image in
                // the 25-pixel header gets a top of (25 - 16) / 2 = 4 by integer division.
                e.Graphics.DrawImage(_headerImage, left, (bounds.Height - _headerImage.Height) / 2, _headerImage.Width, _headerImage.Height);
                left += _headerImage.Width + 4;
            }
            // The text area stops at the left edge of the sign so the two never overlap: in a
            // 200-wide header with no image, the sign starts at 175 and the text width is 175 - 4
            // = 171.
            var textBounds = new Rectangle(left, 0, sign.Left - left, bounds.Height);
            var flags = TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine;
            // EndEllipsis ends text that is too long with an ellipsis instead of cutting it off at
            // the sign.
            if (_headerTextAutoEllipsis)
                flags |= TextFormatFlags.EndEllipsis;
            TextRenderer.DrawText(e.Graphics, _headerText, _headerFont, textBounds, _headerTextColor, flags);

            // The separator is drawn on the last pixel row, inside the header's bounds.
            if (_showHeaderSeparator)
                e.Graphics.DrawLine(SystemPens.ControlDark, 0, bounds.Bottom - 1, bounds.Right, bounds.Bottom - 1);
        }
    }
}
