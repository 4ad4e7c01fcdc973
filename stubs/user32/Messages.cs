// Stand-in for Windows' answers to the edit messages that talroZa sends through SendMessageA:
// libuser32.so (user32.c) calls Send, and the RichTextBox that the handle names answers itself.
using System.Drawing;
using System.Windows.Forms;

namespace User32Stub
{
    /// <summary>
    /// Only a RichTextBox found from the handle gets an answer; any other handle yields 0.
    /// </summary>
    public static class Messages
    {
        const int EM_GETLINECOUNT = 0xBA, EM_LINEINDEX = 0xBB, EM_LINELENGTH = 0xC1,
            EM_LINEFROMCHAR = 0xC9, EM_GETFIRSTVISIBLELINE = 0xCE;

        public static int Send(int hwnd, int msg, int wParam, int lParam)
        {
            var box = Control.FromHandle(new System.IntPtr(hwnd)) as RichTextBox;
            if (box == null)
                return 0;
            switch (msg)
            {
                case EM_LINEFROMCHAR:
                    return box.GetLineFromCharIndex(wParam == -1 ? box.SelectionStart : wParam);
                case EM_LINEINDEX:
                    return box.GetFirstCharIndexFromLine(wParam == -1 ? box.GetLineFromCharIndex(box.SelectionStart) : wParam);
                case EM_LINELENGTH:
                    // Windows, given -1, returns the unselected characters on the lines holding
                    // the selection, while this stub returns the whole length of the line where
                    // the selection starts.
                    int line = box.GetLineFromCharIndex(wParam == -1 ? box.SelectionStart : wParam);
                    return line < box.Lines.Length ? box.Lines[line].Length : 0;
                case EM_GETLINECOUNT:
                    return box.GetLineFromCharIndex(box.TextLength) + 1;
                case EM_GETFIRSTVISIBLELINE:
                    return box.GetLineFromCharIndex(box.GetCharIndexFromPosition(new Point(1, 1)));
            }
            return 0;
        }
    }
}
