/*
 * Checks the return code of each PCI9018 call and the state that call leaves on the card. The
 * constructor's open must return 0. Dispose closes the card and clears PCI9018_CARDS, so a card
 * list set by one test does not carry into the next. Axis state is read through Status, which
 * fails the test on a nonzero return. Each test covers one area: opening, moves, positions and
 * parameters, status arrays, the compare queue, digital I/O and card info.
 */
using System;
using System.Threading;
using BraleTia;
using Xunit;
using static BraleTia.PCI9018;

/// <summary>
/// The PCI9018 class's calls, each job through the class on the card stand-in. Each test starts
/// with card 0 open and leaves the card closed.
/// </summary>
public class PCI9018Tests : IDisposable
{
    private int count;
    private readonly int[] ids = new int[16];

    public PCI9018Tests()
    {
        Assert.Equal(0, p9018_open(ref count, ids));
    }

    public void Dispose()
    {
        p9018_close();
        Environment.SetEnvironmentVariable("PCI9018_CARDS", null);
    }

    private static MOT_AXIS_STAT Status(int axis)
    {
        var stat = new MOT_AXIS_STAT();
        Assert.Equal(0, p9018_axis_get_status(axis, ref stat));
        return stat;
    }

    [Fact]
    public void OpenListsTheCardsOnceUntilClosed()
    {
        Assert.Equal(1, count);
        Assert.Equal(0, ids[0]);
        // A second open while cards are still open returns 12 instead of listing them again.
        Assert.Equal(12, p9018_open(ref count, ids));
        p9018_close();
        // Once closed, axis calls return 1.
        Assert.Equal(1, p9018_axis_abs_move(0, 10));
        // PCI9018_CARDS holds space-separated card ids; with "0 2", open reports two cards in that
        // order.
        Environment.SetEnvironmentVariable("PCI9018_CARDS", "0 2");
        Assert.Equal(0, p9018_open(ref count, ids));
        Assert.Equal(new[] { 2, 0, 2 }, new[] { count, ids[0], ids[1] });
        // An axis number is card id times MOT_MAX_AXIS plus the axis index on that card: 2 *
        // MOT_MAX_AXIS + 7 is axis 7 of card 2 and is accepted, while MOT_MAX_AXIS belongs to card
        // 1, which isn't listed, so that call returns 1.
        Assert.Equal(0, p9018_axis_abs_move(2 * MOT_MAX_AXIS + 7, 10));
        Assert.Equal(1, p9018_axis_abs_move(MOT_MAX_AXIS, 10));
    }

    [Fact]
    public void MovesCompleteAndContinuousMovesRunUntilAbort()
    {
        Assert.Equal(0, p9018_axis_abs_move(1, 1000));
        Assert.Equal(0, p9018_axis_incr_move(1, -250));
        // Both moves finish before their calls return: an absolute move to 1000 followed by an
        // incremental -250 leaves command and actual position at 750.
        Assert.Equal(new[] { 750.0, 750.0 }, new[] { Status(1).cmdPos, Status(1).actPos });

        // A continuous move takes a velocity rather than a target and keeps running after the call
        // returns; the sleep gives the position time to fall below 750.
        Assert.Equal(0, p9018_axis_cont_move(1, -2000));
        Thread.Sleep(50);
        var running = Status(1);
        Assert.Equal(new[] { -2000.0, -2000.0 }, new[] { running.cmdVel, running.actVel });
        Assert.True(running.cmdPos < 750);
        Assert.Equal(0, running.inpos);
        // While the axis runs, point moves and homing are refused with 202 until it is aborted.
        Assert.Equal(202, p9018_axis_abs_move(1, 0));
        Assert.Equal(202, p9018_axis_home(1, 100, 0));
        Assert.Equal(0, p9018_axis_abort(1));
        Assert.Equal(new[] { 0.0, 1.0 }, new[] { Status(1).cmdVel, Status(1).inpos });

        // With 1 as the last argument, homing returns 0, zeroes both positions and sets the home
        // switch and homed flags.
        Assert.Equal(0, p9018_axis_home(1, 100, 1));
        var homed = Status(1);
        Assert.Equal(new[] { 0.0, 0.0 }, new[] { homed.cmdPos, homed.actPos });
        Assert.Equal(new[] { 1, 1 }, new[] { homed.homeSwitch, homed.homed });
    }

    [Fact]
    public void PositionsServoProfileAndParametersAreTaken()
    {
        // Command and actual positions are set separately, so they can disagree, as 40 and -5 do
        // here.
        Assert.Equal(0, p9018_axis_set_cmd_pos(3, 40));
        Assert.Equal(0, p9018_axis_set_act_pos(3, -5));
        Assert.Equal(0, p9018_axis_set_servo_on(3, 1));
        var stat = Status(3);
        Assert.Equal(new[] { 40.0, -5.0 }, new[] { stat.cmdPos, stat.actPos });
        Assert.Equal(new[] { 1, 0 }, new[] { stat.enabled, stat.homeSwitch });

        Assert.Equal(0, p9018_axis_set_profile(3, 100, 1000, 5000, 5000, 1e6));
        Assert.Equal(0, p9018_axis_set_parameter(3, (int)PN_NUMBER.PN_OutputMode, 1));
        Assert.Equal(0, p9018_axis_set_parameter(3, (int)PN_NUMBER.PN_AbortSwitchEnable, 1));
        Assert.Equal(0, p9018_axis_set_real_parameter(3, (int)PN_NUMBER.PN_IndexActiveLevel, 0.5));
        // Unknown parameter numbers return 1 from both the integer and the real setter.
        Assert.Equal(1, p9018_axis_set_parameter(3, 1001, 1));
        Assert.Equal(1, p9018_axis_set_real_parameter(3, 1018, 1.0));
    }

    [Fact]
    public void StatusComesByStructAndByArray()
    {
        p9018_axis_set_servo_on(2, 1);
        p9018_axis_home(2, 100, 0);
        var buff = new int[12];
        // The third argument caps how many status values are written into the array.
        Assert.Equal(0, p9018_axis_get_status_ex(2, buff, 12));
        Assert.Equal(new[] { 1, 0, 0, 0, 0, 0, 0, 1, 1, 0, 1, 0 }, buff);

        var few = new[] { -1, -1, -1 };
        // With a count of 2, only the first two entries are written, and the third keeps its -1.
        Assert.Equal(0, p9018_axis_get_status_ex(2, few, 2));
        Assert.Equal(new[] { 1, 0, -1 }, few);
        // MOT_MAX_AXIS is the first axis of card 1, which isn't open, so the call returns 1.
        Assert.Equal(1, p9018_axis_get_status_ex(MOT_MAX_AXIS, buff, 12));
    }

    [Fact]
    public void CompareCountsTheReferencesTheSourceAxisPasses()
    {
        var stat = new MOT_CMP_STAT();
        Assert.Equal(0, p9018_cmp_enable(0, 0, 1, 1, 2, 100));
        foreach (int pos in new[] { 100, 200, 300 })
            Assert.Equal(0, p9018_cmp_set_ref(0, 0, pos));
        p9018_axis_abs_move(0, 250);
        p9018_axis_abs_move(2, 250);
        Assert.Equal(0, p9018_cmp_get_status(0, 0, ref stat));
        // The move to 250 passes 100 and 200, so two references are matched, one is still queued,
        // and 300 is next.
        Assert.Equal(new[] { 0, 0, 1, 300, 2 }, new[] { stat.queFull, stat.queEmpty, stat.queItem, stat.curRef, stat.matchCount });

        // Keeps queuing 400 until the call fails, which fills the queue without relying on its
        // size.
        while (p9018_cmp_set_ref(0, 0, 400) == 0) { }
        p9018_cmp_get_status(0, 0, ref stat);
        Assert.Equal(new[] { 1, 0 }, new[] { stat.queFull, stat.queEmpty });
        Assert.Equal(1, p9018_cmp_enable(0, 1, 1, 1, 0, 100));
        Assert.Equal(1, p9018_cmp_enable(0, 0, 1, 1, 4, 100));
    }

    [Fact]
    public void OutputsAreSetByIndexAndByWordAndReadBackAsInputs()
    {
        int bit = -1;
        uint word = 0;
        // Starting from 0x0F0F, turning output 4 on adds 0x0010 and turning output 0 off removes
        // 0x0001, which gives 0x0F1E.
        Assert.Equal(0, p9018_motion_set_dout_ex(0, 0x0F0F));
        Assert.Equal(0, p9018_motion_set_dout(0, 4, DIO_ON));
        Assert.Equal(0, p9018_motion_set_dout(0, 0, DIO_OFF));
        Assert.Equal(0, p9018_motion_get_dout_ex(0, ref word));
        Assert.Equal(0x0F1EU, word);
        // The inputs are expected to read back the same word as the outputs, so input 4 reads as
        // 1.
        Assert.Equal(0, p9018_motion_get_din_ex(0, ref word));
        Assert.Equal(0x0F1EU, word);
        Assert.Equal(0, p9018_motion_get_din(0, 4, ref bit));
        Assert.Equal(1, bit);
        Assert.Equal(0, p9018_motion_get_dout(0, 0, ref bit));
        Assert.Equal(0, bit);
        // Output indexes must stay below MOT_MAX_DIO; that index itself returns 1.
        Assert.Equal(1, p9018_motion_set_dout(0, MOT_MAX_DIO, DIO_ON));
    }

    [Fact]
    public void InfoGivesTheCardsIdAxesDioAndVersion()
    {
        var buff = new uint[5];
        Assert.Equal(0, p9018_motion_get_info(0, buff, 5));
        // The expected entries are the card id, MOT_MAX_AXIS, MOT_MAX_DIO, 0x0100 and 0; card 1
        // isn't open, so asking for its info returns 1.
        Assert.Equal(new uint[] { 0, MOT_MAX_AXIS, MOT_MAX_DIO, 0x0100, 0 }, buff);
        Assert.Equal(1, p9018_motion_get_info(1, buff, 5));
    }
}
