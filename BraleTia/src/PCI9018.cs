/*
 * Declares the managed signatures for functions exported by PCI9018.dll, with the constants and
 * structs that callers pass to them. Each extern maps one managed signature onto one native
 * export, and each returns an int. The two structs are filled field by field through the status
 * calls, so their field order is part of the native contract. The DLL is located and loaded at the
 * first call to any of these methods, so a missing file surfaces then as DllNotFoundException, not
 * when the class is first used.
 */
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace BraleTia
{
    public class PCI9018
    {
        // Import functions from PCI9018.dll
        [DllImport("PCI9018.dll")]
        public static extern int p9018_open(ref int count, int[] ID);
        [DllImport("PCI9018.dll")]
        public static extern int p9018_close();

        /// <summary>
        /// This takes a velocity as a double, while the incremental and absolute moves below take a
        /// whole-number distance or target position as an int.
        /// </summary>
        [DllImport("PCI9018.dll")]
        public static extern int p9018_axis_cont_move(int axis, double vel);
        [DllImport("PCI9018.dll")]
        public static extern int p9018_axis_incr_move(int axis, int incr);
        [DllImport("PCI9018.dll")]
        public static extern int p9018_axis_abs_move(int axis, int pos);
        [DllImport("PCI9018.dll")]
        public static extern int p9018_axis_home(int axis, double vel, int use_index);
        [DllImport("PCI9018.dll")]
        public static extern int p9018_axis_abort(int axis);
        [DllImport("PCI9018.dll")]
        public static extern int p9018_axis_set_cmd_pos(int axis, int pos);
        [DllImport("PCI9018.dll")]
        public static extern int p9018_axis_set_act_pos(int axis, int pos);
        [DllImport("PCI9018.dll")]
        public static extern int p9018_axis_set_servo_on(int axis, int on);
        [DllImport("PCI9018.dll")]
        public static extern int p9018_axis_set_profile(int axis, double min_vel, double max_vel, double accel, double decel, double jerk);
        [DllImport("PCI9018.dll")]
        public static extern int p9018_axis_set_parameter(int axis, int param_num, int value);
        [DllImport("PCI9018.dll")]
        public static extern int p9018_axis_set_real_parameter(int axis, int param_num, double value);
        [DllImport("PCI9018.dll")]
        public static extern int p9018_axis_get_status(int axis, ref MOT_AXIS_STAT stat);
        [DllImport("PCI9018.dll")]
        public static extern int p9018_axis_get_status_ex(int axis, int[] buff, int cnt);

        [DllImport("PCI9018.dll")]
        public static extern int p9018_cmp_enable(int card_no, int index, int enable, int active_level, int ref_source, int length);
        [DllImport("PCI9018.dll")]
        public static extern int p9018_cmp_set_ref(int card_no, int index, int pos);
        [DllImport("PCI9018.dll")]
        public static extern int p9018_cmp_get_status(int card_no, int index, ref MOT_CMP_STAT stat);

        [DllImport("PCI9018.dll")]
        public static extern int p9018_motion_set_dout(int card_no, int index, int value);
        /// <summary>
        /// The uint keeps bit 31 from reading as a negative number when the whole word is packed or
        /// tested.
        /// </summary>
        [DllImport("PCI9018.dll")]
        public static extern int p9018_motion_set_dout_ex(int card_no, uint value);
        [DllImport("PCI9018.dll")]
        public static extern int p9018_motion_get_dout(int card_no, int index, ref int value);
        [DllImport("PCI9018.dll")]
        public static extern int p9018_motion_get_dout_ex(int card_no, ref uint value);
        [DllImport("PCI9018.dll")]
        public static extern int p9018_motion_get_din(int card_no, int index, ref int value);
        [DllImport("PCI9018.dll")]
        public static extern int p9018_motion_get_din_ex(int card_no, ref uint value);
        [DllImport("PCI9018.dll")]
        public static extern int p9018_motion_get_info(int card_no, uint[] buff, int count);


        // Define driver parameter structure
        public struct MOT_AXIS_STAT
        {
            /// <summary>
            /// Structs default to sequential layout, so the native code sees these fields at fixed
            /// offsets: eight doubles give 64 bytes, then twelve ints give 48, for 112 in all.
            /// Reordering, inserting or resizing a field shifts every later offset.
            /// </summary>
            public double cmdPos;
            public double cmdVel;
            public double cmdAcc;
            public double actPos;
            public double actVel;
            public double actAcc;
            public double reserved1;
            public double reserved2;
            //DWORD
            public int homeSwitch;
            public int negHardLimit;
            public int posHardLimit;
            public int fault;
            public int abort;
            public int minSoftLimit;
            public int maxSoftLimit;
            public int inpos;
            public int enabled;
            public int homing;
            public int homed;
            public int error;
        };

        // Define driver parameter structure
        public struct MOT_CMP_STAT
        {
            //DWORD
            public int queFull;
            /// <summary>
            /// Eight ints make a 32-byte block; the reserved fields keep that size and must stay in
            /// place.
            /// </summary>
            public int queEmpty;
            public int queItem;
            public int curRef;
            public int matchCount;
            public int reserved1;
            public int reserved2;
            public int reserved3;
        };

        /// <summary>
        /// Nothing here enforces these bounds on the axis or index arguments.
        /// </summary>
        public const int MOT_MAX_AXIS      = 8;		//Maximum quantity of axes
        public const int MOT_MAX_DIO       = 16;    //Maximum quantity of DIO

        /// <summary>
        /// These are the int values meant for the value argument of p9018_motion_set_dout and for
        /// reading its result.
        /// </summary>
        public const int DIO_ON    = 1;         //DIO ON status
        public const int DIO_OFF   = 0;         //DIO OFF status

        //Parameter list
        public enum PN_NUMBER
        {
            /// <summary>
            /// The extern signatures take param_num as an int, so a member such as PN_InputMode
            /// must be cast, giving 1005.
            /// </summary>
            PN_OutputMode = 1000,
            PN_InvertOutputDirection = 1004,
            PN_InputMode = 1005,
            PN_InvertInputDirection = 1006,

            PN_PosLimitSwitchType = 1007,
            PN_PosLimitSwitchEnable = 1008,
            PN_NegLimitSwitchType = 1009,
            PN_NegLimitSwitchEnable = 1010,
            PN_HomeSwitchType = 1011,
            PN_HomeSwitchEnable = 1012,
            PN_IndexActiveLevel = 1013,
            PN_AmpFaultType = 1014,
            PN_AmpFaultEnable = 1015,
            PN_AbortSwitchType = 1016,
            PN_AbortSwitchEnable = 1017,
        };
    }
}
