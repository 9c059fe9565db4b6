// A stand-in for SergeUtils' EasyCompletionComboBox, written for MelneNix from its callers (the form
// designers set MatchingMethod = StringMatchingMethod.UseWildcards; the rest is ComboBox's).
// It completes as you type: the first item that begins with the typed text is chosen, and the part
// not typed is left selected, so typing on replaces it. Text with wildcards (* any run, ? any one
// character) is not completed while typed; on leaving the box, the first item it matches is chosen.
using System;
using System.ComponentModel;
using System.Text.RegularExpressions;
using System.Windows.Forms;

namespace SergeUtils
{
    public enum StringMatchingMethod { UseWildcards }

    public class EasyCompletionComboBox : ComboBox
    {
        private bool typed;

        public StringMatchingMethod MatchingMethod { get; set; }

        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            typed = !char.IsControl(e.KeyChar);
            base.OnKeyPress(e);
        }

        protected override void OnTextChanged(EventArgs e)
        {
            base.OnTextChanged(e);
            string text = Text;
            bool byKey = typed;
            typed = false;
            if (!byKey || text.Length == 0 || HasWildcards(text)) return;
            int i = FindFirst(text);
            if (i < 0) return;
            SelectedIndex = i;
            SelectionStart = text.Length;
            SelectionLength = Math.Max(0, Text.Length - text.Length);
        }

        protected override void OnValidating(CancelEventArgs e)
        {
            int i = HasWildcards(Text) ? FindFirst(Text) : -1;
            if (i >= 0) SelectedIndex = i;
            base.OnValidating(e);
        }

        private static bool HasWildcards(string text) => text.IndexOfAny(new[] { '*', '?' }) >= 0;

        // The first item whose text begins with the pattern, case ignored.
        private int FindFirst(string pattern)
        {
            var rx = new Regex("^" + Regex.Escape(pattern).Replace(@"\*", ".*").Replace(@"\?", "."), RegexOptions.IgnoreCase);
            for (int i = 0; i < Items.Count; i++)
                if (rx.IsMatch(GetItemText(Items[i]))) return i;
            return -1;
        }
    }
}
