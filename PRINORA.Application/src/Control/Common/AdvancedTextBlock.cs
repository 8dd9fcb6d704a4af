/*
 * Each new Source value runs Fill through the property callback, so the block's inlines always
 * match the current text. Fill cuts the text at each match of an http or https pattern: the parts
 * between matches become plain runs and each match becomes a Hyperlink whose NavigateUri is the
 * matched text.
 */
using System;
using System.Text.RegularExpressions;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Documents;

namespace Net.Tortevik.SQLBackupAndFTP.Control.Common
{
    /// <summary>
    /// A text block that shows the web addresses in <see cref="Source"/> as links; a click on one
    /// raises Hyperlink.RequestNavigate, which bubbles up to the block.
    /// </summary>
    public class AdvancedTextBlock : TextBlock
    {
        public static readonly DependencyProperty SourceProperty = DependencyProperty.Register(
            nameof(Source), typeof(string), typeof(AdvancedTextBlock),
            new PropertyMetadata(null, (d, e) => ((AdvancedTextBlock)d).Fill((string)e.NewValue)));

        /// <summary>
        /// A match runs to the next whitespace, so punctuation right after an address, such as a
        /// closing period, becomes part of the link.
        /// </summary>
        private static readonly Regex UrlRegex = new Regex(@"https?://\S+", RegexOptions.IgnoreCase);

        public string Source
        {
            get { return (string)GetValue(SourceProperty); }
            set { SetValue(SourceProperty, value); }
        }

        private void Fill(string text)
        {
            // Clearing first means null or empty text leaves the block empty, not showing the
            // previous text.
            Inlines.Clear();
            if (string.IsNullOrEmpty(text))
                return;

            int position = 0;
            foreach (Match match in UrlRegex.Matches(text))
            {
                if (match.Index > position)
                    Inlines.Add(new Run(text.Substring(position, match.Index - position)));
                var link = new Hyperlink(new Run(match.Value)) { NavigateUri = new Uri(match.Value) };
                Inlines.Add(link);
                position = match.Index + match.Length;
            }
            if (position < text.Length)
                Inlines.Add(new Run(text.Substring(position)));
        }
    }
}
