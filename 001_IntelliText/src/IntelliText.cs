/*
 * Keeps the box to a non-negative number with a comma separator and at most two decimals. Each key
 * press saves the text and caret, then lets through only digits, a comma when the text has none,
 * and backspace. Any change that breaks a rule is undone by restoring that saved snapshot.
 */
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using static Microsoft.VisualBasic.CompilerServices.Conversions;

namespace IntelliText
{
    public class IntelliText : TextBox
    {

        public IntelliText() : base()
        {
            this.TextChanged += new EventHandler(IntelliText_TextChanged);
            this.KeyPress += new KeyPressEventHandler(IntelliText_KeyPress);

        }

        /// <summary>
        /// Snapshot taken on every key press, used by the text-changed handler to undo an invalid
        /// edit.
        /// </summary>
        protected string Last;
        protected string LastStart;

        private void IntelliText_KeyPress(object sender, KeyPressEventArgs e)
        {
            Last = Text;
            LastStart = Conversions.ToString(SelectionStart);
            e.Handled = true;
            if (char.IsNumber(e.KeyChar))
            {
                e.Handled = false;
                return;
            }
            if (Conversions.ToString(e.KeyChar) == "," & Text.IndexOf(",") == -1)
            {
                e.Handled = false;
                return;
            }
            if (e.KeyChar == '\b')
            {
                e.Handled = false;
                return;
            }
        }

        private void IntelliText_TextChanged(object sender, EventArgs e)
        {

            if (Text.StartsWith(","))
            {
                Text = Last;
                SelectionStart = ToInteger(LastStart);
            }

            // Rejects leading zeros such as "05" while allowing "0" and "0,5".
            if (Text.StartsWith("0") & !Text.StartsWith("0,") & TextLength > 1)
            {
                Text = Last;
                SelectionStart = ToInteger(LastStart);
            }

            // InStr is 1-based: "12,345" gives 3 and 6 - 3 = 3 decimals, so the edit is undone;
            // "12,34" gives 2 and stays.
            int commaPosition = Strings.InStr(1, Text, ",", CompareMethod.Binary);
            if (commaPosition > 0 && checked(Text.Length - commaPosition) > 2)
            {
                Text = Last;
                SelectionStart = ToInteger(LastStart);
            }

        }

    }
}
