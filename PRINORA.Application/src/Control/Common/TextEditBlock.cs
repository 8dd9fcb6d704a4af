/*
 * A grid holds a TextBlock for display and a TextBox for editing, and State decides which one is
 * visible. Entering Editing copies Text into the box and focuses it. Enter writes the box text
 * back to Text and returns to Normal. Cancelled only hides the box, so Text keeps its old value.
 * The control changes its own state with SetCurrentValue, so bindings on Text and State stay in
 * place.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
using System.Windows.Media;

namespace Net.Tortevik.SQLBackupAndFTP.Control.Common
{
    /// <summary>
    /// Cancelled looks the same as Normal. The control never moves from Cancelled back to Normal by
    /// itself; a later double click goes straight to Editing.
    /// </summary>
    public enum TextEditBlockState
    {
        Normal,
        Editing,
        Cancelled
    }

    /// <summary>
    /// Shows a text that a double click turns into an editor: Enter keeps the edit, Escape or setting
    /// <see cref="State"/> to Cancelled drops it. Leaving the editor leaves it editing: the host
    /// decides (on LostFocus) whether to cancel.
    /// </summary>
    public class TextEditBlock : ContentControl
    {
        /// <summary>
        /// Text binds two-way by default, so the value Commit writes flows back to a bound source.
        /// </summary>
        public static readonly DependencyProperty TextProperty = DependencyProperty.Register(
            nameof(Text), typeof(string), typeof(TextEditBlock),
            new FrameworkPropertyMetadata(null, FrameworkPropertyMetadataOptions.BindsTwoWayByDefault,
                (d, e) => ((TextEditBlock)d)._textBlock.Text = (string)e.NewValue));

        public static readonly DependencyProperty StateProperty = DependencyProperty.Register(
            nameof(State), typeof(TextEditBlockState), typeof(TextEditBlock),
            new FrameworkPropertyMetadata(TextEditBlockState.Normal, (d, e) => ((TextEditBlock)d).OnStateChanged()));

        private readonly TextBlock _textBlock = new TextBlock { Background = Brushes.Transparent };
        private readonly TextBox _textBox = new TextBox { Visibility = Visibility.Collapsed };

        public TextEditBlock()
        {
            var grid = new Grid();
            grid.Children.Add(_textBlock);
            grid.Children.Add(_textBox);
            Content = grid;
            Focusable = true;

            _textBlock.MouseLeftButtonDown += (sender, e) =>
            {
                // Only a double click starts editing; single clicks do nothing.
                if (e.ClickCount == 2)
                    SetCurrentValue(StateProperty, TextEditBlockState.Editing);
            };
            _textBox.KeyDown += (sender, e) =>
            {
                if (e.Key == Key.Enter)
                    Commit();
                else if (e.Key == Key.Escape)
                    SetCurrentValue(StateProperty, TextEditBlockState.Cancelled);
            };
        }

        public string Text
        {
            get { return (string)GetValue(TextProperty); }
            set { SetValue(TextProperty, value); }
        }

        public TextEditBlockState State
        {
            get { return (TextEditBlockState)GetValue(StateProperty); }
            set { SetValue(StateProperty, value); }
        }

        private void Commit()
        {
            // Once the host has set State to Cancelled or Normal, a later Enter writes nothing.
            if (State != TextEditBlockState.Editing)
                return;
            // Text is written before State, so the display block already shows the new value when
            // OnStateChanged hides the box.
            SetCurrentValue(TextProperty, _textBox.Text);
            SetCurrentValue(StateProperty, TextEditBlockState.Normal);
        }

        private void OnStateChanged()
        {
            bool editing = State == TextEditBlockState.Editing;
            // The box is refilled from Text each time editing starts, so text left over from a
            // dropped edit does not come back.
            if (editing)
                _textBox.Text = Text;
            _textBox.Visibility = editing ? Visibility.Visible : Visibility.Collapsed;
            _textBlock.Visibility = editing ? Visibility.Collapsed : Visibility.Visible;
            // Focus comes after the box is made visible, because a collapsed element cannot take
            // keyboard focus.
            if (editing)
                _textBox.Focus();
        }
    }
}
