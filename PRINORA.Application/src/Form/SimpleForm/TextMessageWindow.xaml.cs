/*
 * Message window whose MessageIcon setter picks a system icon, turns it into a WPF image and sets
 * the title to the icon kind's name; Message reads and writes the text box directly.
 */
using System.Drawing;
using System.Windows;
using System.Windows.Interop;
using System.Windows.Media.Imaging;

namespace Net.Tortevik.SQLBackupAndFTP.Form.SimpleForm
{
    /// <summary>
    /// Shows a text, which can be selected and copied, with an icon.
    /// </summary>
    public partial class TextMessageWindow : Window
    {
        private IconType _messageIcon;

        public TextMessageWindow()
        {
            InitializeComponent();
        }

        public IconType MessageIcon
        {
            get { return _messageIcon; }
            set
            {
                _messageIcon = value;
                // None, or any value outside the three named ones, gives no icon.
                Icon icon = value == IconType.Information ? SystemIcons.Information
                    : value == IconType.Warning ? SystemIcons.Warning
                    : value == IconType.Error ? SystemIcons.Error
                    : null;
                IconImage.Source = icon == null
                    ? null
                    : Imaging.CreateBitmapSourceFromHIcon(icon.Handle, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions());
                // Warning, for example, gives the title "Warning"; None leaves it empty.
                Title = value == IconType.None ? string.Empty : value.ToString();
            }
        }

        public string Message
        {
            get { return MessageTextBox.Text; }
            set { MessageTextBox.Text = value; }
        }
    }
}
