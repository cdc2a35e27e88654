using System;
using System.Collections.Generic;
using System.Text;

namespace BelbeRia
{
    public class RichTextParser
    {
        /// <summary>
        /// Reads the RTF written by a RichTextBox into parallel lists: the text runs, a style mask per
        /// run (1 bold, 2 italic, 4 underline) and a level per run (0 plain paragraph, each bullet
        /// item one more than the previous until \pard).
        /// </summary>
        public static Tuple<List<string>, List<int>, List<int>> StripRichTextFormat(string rtf)
        {
            // The three lists stay the same length: index n of each describes the same run.
            List<string> testi = new List<string>();
            List<int> stili = new List<int>();
            List<int> livelli = new List<int>();
            if (String.IsNullOrEmpty(rtf))
                return Tuple.Create(testi, stili, livelli);

            // Used for \'hh bytes until an \ansicpg word names another code page.
            Encoding codifica = Encoding.GetEncoding(1252);
            // Each entry holds style, skip flag and uc as they were when a group opened. Level and
            // code page are not saved, so they outlive the group that set them.
            Stack<int[]> gruppi = new Stack<int[]>();
            int stile = 0, livello = 0, salta = 0, uc = 1, da_saltare = 0;

            // Adds text to the last run, or opens a new run when style or level changed.
            Action<string> aggiungi = s =>
            {
                // Text inside skipped destinations never reaches the lists.
                if (salta == 1) return;
                int n = testi.Count;
                // Adjacent text with equal style and level merges: "a" then "b", both plain, give
                // one run "ab".
                if (n > 0 && stili[n - 1] == stile && livelli[n - 1] == livello)
                    testi[n - 1] += s;
                else
                {
                    testi.Add(s);
                    stili.Add(stile);
                    livelli.Add(livello);
                }
            };
            // Drops the newline that ends the last run, and the run if nothing else is left.
            Action togli_a_capo = () =>
            {
                int n = testi.Count;
                // Only one trailing newline is removed per call.
                if (n > 0 && testi[n - 1].EndsWith("\n"))
                {
                    testi[n - 1] = testi[n - 1].Substring(0, testi[n - 1].Length - 1);
                    if (testi[n - 1] == "")
                    {
                        testi.RemoveAt(n - 1);
                        stili.RemoveAt(n - 1);
                        livelli.RemoveAt(n - 1);
                    }
                }
            };
            // A new paragraph level replaces the newline that ended the previous paragraph.
            Action<int> cambia_livello = nuovo =>
            {
                // A \pntext inside a skipped group cannot move the level.
                if (salta == 1 || nuovo == livello) return;
                livello = nuovo;
                togli_a_capo();
            };

            int i = 0;
            while (i < rtf.Length)
            {
                // i already points past c, so rtf[i] below is the character after it.
                char c = rtf[i++];
                if (c == '{')
                {
                    // The state is saved before the group's own words change it, so the matching
                    // '}' undoes them.
                    gruppi.Push(new int[] { stile, salta, uc });
                    // A group opening with \* is ignorable: its content is skipped even if the
                    // word after it is unknown.
                    if (i + 1 < rtf.Length && rtf[i] == '\\' && rtf[i + 1] == '*')
                        salta = 1;
                }
                else if (c == '}')
                {
                    // An unbalanced '}' is ignored and leaves the state as it is.
                    if (gruppi.Count > 0)
                    {
                        int[] stato = gruppi.Pop();
                        stile = stato[0]; salta = stato[1]; uc = stato[2];
                    }
                }
                else if (c == '\r' || c == '\n')
                {
                }
                else if (c != '\\')
                {
                    if (da_saltare > 0) da_saltare--;
                    else aggiungi(c.ToString());
                }
                else if (i < rtf.Length && !Char.IsLetter(rtf[i]))
                {
                    //simboli di controllo
                    char s = rtf[i++];
                    if (s == '\'')
                    {
                        byte b = Convert.ToByte(rtf.Substring(i, 2), 16);
                        i += 2;
                        if (da_saltare > 0) da_saltare--;
                        else aggiungi(codifica.GetString(new byte[] { b }));
                    }
                    else if (s == '\\' || s == '{' || s == '}')
                        aggiungi(s.ToString());
                    else if (s == '~')
                        aggiungi("\u00A0");
                    else if (s == '\r' || s == '\n')
                        aggiungi("\n");
                }
                else
                {
                    //parola di controllo con parametro opzionale
                    int inizio = i;
                    while (i < rtf.Length && Char.IsLetter(rtf[i])) i++;
                    // The word is the letters only. An optional '-' and digits follow as its
                    // parameter.
                    string parola = rtf.Substring(inizio, i - inizio);
                    inizio = i;
                    if (i < rtf.Length && rtf[i] == '-') i++;
                    while (i < rtf.Length && Char.IsDigit(rtf[i])) i++;
                    // A word without digits counts as parameter 1, so "\b" turns bold on and "\b0"
                    // turns it off.
                    bool con_param = i > inizio;
                    int param = con_param ? int.Parse(rtf.Substring(inizio, i - inizio)) : 1;
                    // One space after a word is its delimiter, not text: "\pard a" yields "a".
                    if (i < rtf.Length && rtf[i] == ' ') i++;

                    // Words not listed, such as \f or \fs, change nothing.
                    switch (parola)
                    {
                        case "fonttbl":
                        case "colortbl":
                        case "stylesheet":
                        case "info":
                        case "pict":
                            // Skipping lasts until the '}' of the group holding the word.
                            salta = 1;
                            break;
                        case "pntext":
                            // Each bullet item written by a RichTextBox starts with a \pntext
                            // group, so successive items reach levels 1, 2 and so on. Its bullet
                            // symbol and tab are skipped.
                            cambia_livello(livello + 1);
                            salta = 1;
                            break;
                        case "pard":
                            // Moving back to 0 also removes the break after the last bullet item,
                            // since the paragraph break goes with the level change.
                            cambia_livello(0);
                            break;
                        case "ansicpg":
                            // The parameter is a code page number, as in \ansicpg1252.
                            codifica = Encoding.GetEncoding(param);
                            break;
                        case "b":
                            stile = param != 0 ? stile | 1 : stile & ~1;
                            break;
                        case "i":
                            stile = param != 0 ? stile | 2 : stile & ~2;
                            break;
                        case "ul":
                            stile = param != 0 ? stile | 4 : stile & ~4;
                            break;
                        case "ulnone":
                            stile = stile & ~4;
                            break;
                        case "par":
                        case "line":
                            aggiungi("\n");
                            break;
                        case "tab":
                            aggiungi("\t");
                            break;
                        case "uc":
                            uc = param;
                            break;
                        case "u":
                            // RTF writes values above 32767 as negative 16-bit numbers. For
                            // example, -3913 plus 65536 gives 61623.
                            aggiungi(((char)(param < 0 ? param + 65536 : param)).ToString());
                            // The next uc plain characters or \'hh bytes are the fallback for
                            // readers without Unicode support, and are dropped.
                            if (salta == 0) da_saltare = uc;
                            break;
                    }
                }
            }

            // The final \par would otherwise leave "\n" at the end of the last run.
            togli_a_capo();
            return Tuple.Create(testi, stili, livelli);
        }
    }
}
