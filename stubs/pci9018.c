/*
 * Stand-in for PCI9018.dll, the PCI-9018 card's driver, built as libPCI9018.so for Mono: a plain
 * simulated card (simcard.c) with only the calls of the class BraleTia.PCI9018. Each card has
 * MOT_MAX_AXIS (8) axes and 16 digital I/O; the installed card ids come from PCI9018_CARDS
 * ("0 2"; unset = card 0; empty = none).
 */
#include <stddef.h>
#include "simcard.h"

#define MOT_MAX_AXIS 8
#define MOT_MAX_DIO 16
#define VERSION 0x0100

/* The layout of the class's MOT_AXIS_STAT. */
typedef struct {
    double cmdPos, cmdVel, cmdAcc, actPos, actVel, actAcc, reserved1, reserved2;
    int homeSwitch, negHardLimit, posHardLimit, fault, abort, minSoftLimit, maxSoftLimit;
    int inpos, enabled, homing, homed, error;
} MOT_AXIS_STAT;

int p9018_open(int *count, int *ids)
{
    return sim_open("PCI9018_CARDS", MOT_MAX_AXIS, 0, count, ids);
}

int p9018_close(void)
{
    return sim_close();
}

int p9018_axis_cont_move(int axis, double vel)
{
    return sim_run(axis, vel);
}

int p9018_axis_incr_move(int axis, int incr)
{
    return sim_move(axis, incr, 0);
}

int p9018_axis_abs_move(int axis, int pos)
{
    return sim_move(axis, pos, 1);
}

int p9018_axis_home(int axis, double vel, int use_index)
{
    return sim_home(axis);
}

int p9018_axis_abort(int axis)
{
    return sim_stop(axis);
}

int p9018_axis_set_cmd_pos(int axis, int pos)
{
    return sim_set_pos(axis, 0, pos);
}

int p9018_axis_set_act_pos(int axis, int pos)
{
    return sim_set_pos(axis, 1, pos);
}

int p9018_axis_set_servo_on(int axis, int on)
{
    sim_axis *a = sim_axis_get(axis);
    if (a == NULL)
        return SIM_ERR_PARAM;
    a->enabled = on;
    return SIM_OK;
}

int p9018_axis_set_profile(int axis, double min_vel, double max_vel, double accel, double decel,
                           double jerk)
{
    return sim_set_profile(axis, min_vel, max_vel, accel, decel, jerk);
}

int p9018_axis_set_parameter(int axis, int param_num, int value)
{
    return sim_set_param(axis, param_num, value);
}

int p9018_axis_set_real_parameter(int axis, int param_num, double value)
{
    sim_axis *a = sim_axis_get(axis);
    if (a == NULL || sim_param_slot(param_num) < 0)
        return SIM_ERR_PARAM;
    a->real_config[sim_param_slot(param_num)] = value;
    return SIM_OK;
}

int p9018_axis_get_status(int axis, MOT_AXIS_STAT *stat)
{
    sim_axis *a = sim_axis_get(axis);
    MOT_AXIS_STAT s = {0};
    if (a == NULL)
        return SIM_ERR_PARAM;
    s.cmdPos = a->cmd;
    s.actPos = a->act;
    s.cmdVel = a->vel;
    s.actVel = sim_act_sign(a) * a->vel;
    s.homeSwitch = a->cmd == 0;
    s.inpos = !a->running;
    s.enabled = a->enabled;
    s.homed = a->homed;
    *stat = s;
    return SIM_OK;
}

/* The status's integer fields, homeSwitch to error in order, at most cnt of them. */
int p9018_axis_get_status_ex(int axis, int *buff, int cnt)
{
    MOT_AXIS_STAT s;
    int i, rtn = p9018_axis_get_status(axis, &s);
    for (i = 0; rtn == SIM_OK && i < cnt && i < 12; i++)
        buff[i] = (&s.homeSwitch)[i];
    return rtn;
}

int p9018_cmp_enable(int card_no, int index, int enable, int active_level, int ref_source,
                     int length)
{
    return sim_cmp_enable(card_no, index, enable, active_level, ref_source, length);
}

int p9018_cmp_set_ref(int card_no, int index, int pos)
{
    return sim_cmp_set_ref(card_no, index, pos);
}

int p9018_cmp_get_status(int card_no, int index, int *stat)
{
    return sim_cmp_get_status(card_no, index, stat);
}

int p9018_motion_set_dout_ex(int card_no, unsigned int value)
{
    return sim_dout_set(card_no, value);
}

int p9018_motion_get_dout_ex(int card_no, unsigned int *value)
{
    return sim_dout_get(card_no, value);
}

int p9018_motion_set_dout(int card_no, int index, int value)
{
    unsigned int word;
    if (index < 0 || index >= MOT_MAX_DIO || sim_dout_get(card_no, &word) != SIM_OK)
        return SIM_ERR_PARAM;
    word = value ? word | 1u << index : word & ~(1u << index);
    return sim_dout_set(card_no, word);
}

int p9018_motion_get_dout(int card_no, int index, int *value)
{
    unsigned int word;
    if (index < 0 || index >= MOT_MAX_DIO || sim_dout_get(card_no, &word) != SIM_OK)
        return SIM_ERR_PARAM;
    *value = word >> index & 1;
    return SIM_OK;
}

/* The inputs are wired back to the outputs. */
int p9018_motion_get_din(int card_no, int index, int *value)
{
    return p9018_motion_get_dout(card_no, index, value);
}

int p9018_motion_get_din_ex(int card_no, unsigned int *value)
{
    return sim_dout_get(card_no, value);
}

/* Card id, axis count, DIO count and version, at most cnt of them. */
int p9018_motion_get_info(int card_no, unsigned int *buff, int cnt)
{
    unsigned int info[] = {(unsigned int)card_no, MOT_MAX_AXIS, MOT_MAX_DIO, VERSION};
    int i;
    if (sim_card_get(card_no) == NULL)
        return SIM_ERR_PARAM;
    for (i = 0; i < cnt && i < 4; i++)
        buff[i] = info[i];
    return SIM_OK;
}
