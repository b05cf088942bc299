// The cells of the program's DBoolean banks, for the stand-in AxHost. The real control takes its
// number of cells (ButtonNum) and whether it is a radio group (RadioButton) from the state persisted
// in OcxState, which the program lacks. Each line names a form, then its banks: control, cells, and
// "radio" where the bank is a set of alternatives (a mode row, the play keys). The counts are those
// of the captions over the cells and of the indices the screens use. Single-cell banks are left out,
// and so are Operate32's DI_B and DO_B, which nothing sets or names.
using System;
using System.Collections.Generic;
using System.Windows.Forms;

#if AXBELBELIA
namespace AxBelbeLia
#else
namespace AxDBGRAPHLib
#endif
{
    public abstract partial class AxHost
    {
        private const string BankTable = @"
Config02 DBoolean4 15
Config44 DBoolean4 7
Config54 DBoolean4 15
Config58 DBoolean4 15
Config64 DBoolean4 10
Config74 DBoolean4 15
DB8152Operate54 DBoolean1 3 radio, DBoolean2 2 radio, DBoolean4 15, DBoolean5 3 radio, DBoolean6 2 radio, INT_B 5, INT_E 5, INT_S 5
DB8152Operate58 DBoolean1 3 radio, DBoolean2 2 radio, DBoolean4 15, DBoolean5 3 radio, DBoolean6 2 radio, INT_B 5, INT_E 5, INT_S 5
HomeMove02 DBoolean1 13 radio
HomeMove54 DBoolean1 13 radio
HomeMove58 DBoolean1 13 radio
HomeMove64 DBoolean1 13 radio
HomeMove74 DBoolean1 13 radio
Operate02 DBoolean1 5 radio, DBoolean2 2 radio, DBoolean4 15, DI_B 4, DO_B 2, DO_B_Set 2, INT_B 3, INT_E 3, INT_S 3
Operate32 DBoolean1 5 radio, DBoolean2 2 radio
Operate34 DBoolean1 5 radio, DBoolean2 2 radio
Operate44 DBoolean1 2 radio, DBoolean2 2 radio, DBoolean4 7, DBoolean5 5, DI_B 8, DO_B_Set 8
Operate54 DBoolean1 5 radio, DBoolean2 2 radio, DBoolean4 15, DI_B 4, DO_B_Set 4, INT_B 2, INT_E 2, INT_S 2
Operate58 DBoolean1 5 radio, DBoolean2 2 radio, DBoolean4 15, DI_B 8, DO_B_Set 8, INT_B 2, INT_E 2, INT_S 2
Operate64 DBoolean1 5 radio, DBoolean2 2 radio, DBoolean4 10
Operate74 DBoolean1 5 radio, DBoolean2 2 radio, DBoolean4 15, DI_B 4, DO_B_Set 4
fouraxisoperate44 DBoolean5 7, DBoolean8 7, DBoolean9 7, DBoolean10 7, DBoolean11 5, DBoolean12 5, DBoolean13 5, DBoolean14 5
fouraxisoperate54 DBoolean5 15, DBoolean8 15, DBoolean9 15, DBoolean10 15
fouraxisoperate58 DBoolean5 15, DBoolean8 15, DBoolean9 15, DBoolean10 15
fouraxisoperate64 DBoolean5 10, DBoolean8 10, DBoolean9 10, DBoolean10 10
twoaxisoperate02 DBoolean5 15, DBoolean8 15
twoaxisoperate54 DBoolean5 15, DBoolean8 15
twoaxisoperate58 DBoolean5 15, DBoolean8 15
twoaxisoperate64 DBoolean5 10, DBoolean8 10
";

        // "form.control" -> (cells, radio)
        private static readonly Dictionary<string, Tuple<int, bool>> Banks = ReadBanks();

        private static Dictionary<string, Tuple<int, bool>> ReadBanks()
        {
            var d = new Dictionary<string, Tuple<int, bool>>(StringComparer.OrdinalIgnoreCase);
            foreach (string line in BankTable.Split('\n'))
            {
                string[] formAndBanks = line.Trim().Split(new[] { ' ' }, 2);
                if (formAndBanks.Length < 2) continue;
                foreach (string bank in formAndBanks[1].Split(','))
                {
                    string[] w = bank.Trim().Split(' ');
                    d[formAndBanks[0] + "." + w[0]] = Tuple.Create(int.Parse(w[1]), w.Length > 2 && w[2] == "radio");
                }
            }
            return d;
        }

        // This bank's line of the table, or null when its form is not known yet or has no line for it.
        private Tuple<int, bool> bank;

        private Tuple<int, bool> Bank
        {
            get
            {
                if (bank == null)
                {
                    Form f = FindForm();
                    if (f != null) Banks.TryGetValue(f.GetType().Name + "." + Name, out bank);
                }
                return bank;
            }
        }
    }
}
