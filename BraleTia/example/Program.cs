/*
 * Returns 1 when opening gives an error or lists no card; otherwise it drives only the first
 * listed card, calling card-level functions with that card's id and axis functions with an axis
 * number derived from it, then closes the card and returns 0.
 */
using System;
using BraleTia;

// Uses the PCI9018 class as a caller would: opens the card, moves axis 0, sets outputs and
// compare references, prints what the card answers, and closes it.
class Program
{
    static int Main()
    {
        int count = 0;
        int[] ids = new int[16];
        int rtn = PCI9018.p9018_open(ref count, ids);
        if (rtn != 0 || count < 1)
        {
            Console.WriteLine("No card opened (" + rtn + ")");
            return 1;
        }
        int card = ids[0];
        // Axis numbers run across cards, so a card's first axis is its id times MOT_MAX_AXIS; card
        // 2, for example, starts at axis 2 * MOT_MAX_AXIS.
        int axis = card * PCI9018.MOT_MAX_AXIS;
        Console.WriteLine("Cards: " + count + ", first id " + card);

        PCI9018.p9018_axis_set_profile(axis, 1000, 50000, 200000, 200000, 1e7);
        PCI9018.p9018_cmp_enable(card, 0, 1, 1, 0, 100);
        PCI9018.p9018_cmp_set_ref(card, 0, 500);
        PCI9018.p9018_cmp_set_ref(card, 0, 1500);
        PCI9018.p9018_axis_abs_move(axis, 1000);
        PCI9018.p9018_axis_incr_move(axis, -250);

        PCI9018.MOT_AXIS_STAT stat = new PCI9018.MOT_AXIS_STAT();
        PCI9018.p9018_axis_get_status(axis, ref stat);
        Console.WriteLine("Axis " + axis + ": command " + stat.cmdPos + ", actual " + stat.actPos + ", in position " + stat.inpos);

        // The word write replaces every output at once, so it comes before the single-bit write,
        // which would otherwise be overwritten; turning output 0 on over 0x00F0 leaves 0x00F1.
        PCI9018.p9018_motion_set_dout_ex(card, 0x00F0);
        PCI9018.p9018_motion_set_dout(card, 0, PCI9018.DIO_ON);
        uint din = 0;
        PCI9018.p9018_motion_get_din_ex(card, ref din);
        Console.WriteLine("Inputs: 0x" + din.ToString("X4"));

        PCI9018.MOT_CMP_STAT cmp = new PCI9018.MOT_CMP_STAT();
        PCI9018.p9018_cmp_get_status(card, 0, ref cmp);
        Console.WriteLine("Compare: matched " + cmp.matchCount + ", waiting " + cmp.queItem + ", next " + cmp.curRef);

        PCI9018.p9018_close();
        return 0;
    }
}
