/*
 * Stand-in for Pci9016.dll, the PCI-9016 card's driver, built as libPci9016.so for Mono: a plain
 * simulated card (simcard.c) with only the calls that MotionPanel's Form1 makes. Each card has six
 * axes; the installed card ids come from PCI9016_CARDS ("0 2"; unset = card 0; empty = none).
 */
#include <math.h>
#include <stddef.h>
#include "simcard.h"

#define AXES_PER_CARD 6
#define API_VER 0x0201
#define DRIVER_VER 0x0102
#define LOGIC_VER 0x0003

/* Slots of the settings below, after those of p9016_axis_set_parameter. */
enum { OUTMODE = 18, IPTMODE, EL_LEVEL, ALARM_ENABLE, ALARM_TYPE, HOME_MODE, ORG_LEVEL, EZ_LEVEL };

int p9016_initial(int *count, int *ids)
{
    return sim_open("PCI9016_CARDS", AXES_PER_CARD, 0xFFFF, count, ids);
}

int p9016_close(void)
{
    return sim_close();
}

/* Stores value as setting 'which' of the axis. */
static int store(int axis, int which, int value)
{
    sim_axis *a = sim_axis_get(axis);
    if (a == NULL)
        return SIM_ERR_PARAM;
    a->config[which] = value;
    return SIM_OK;
}

int p9016_set_pls_outmode(int axis, int mode)
{
    return store(axis, OUTMODE, mode);
}

int p9016_set_pls_iptmode(int axis, int mode)
{
    return store(axis, IPTMODE, mode);
}

int p9016_set_el_level(int axis, int level)
{
    return store(axis, EL_LEVEL, level);
}

int p9016_set_alarm(int axis, int enable, int type)
{
    int rtn = store(axis, ALARM_ENABLE, enable);
    return rtn != SIM_OK ? rtn : store(axis, ALARM_TYPE, type);
}

int p9016_home_config(int axis, int mode, int org_level, int ez_level)
{
    int rtn = store(axis, HOME_MODE, mode);
    if (rtn == SIM_OK)
        rtn = store(axis, ORG_LEVEL, org_level);
    return rtn != SIM_OK ? rtn : store(axis, EZ_LEVEL, ez_level);
}

int p9016_axis_set_parameter(int axis, int param_num, int value)
{
    return sim_set_param(axis, param_num, value);
}

int p9016_set_t_profile(int axis, double start_vel, double max_vel, double acc, double dec)
{
    return sim_set_profile(axis, start_vel, max_vel, acc, dec, 0);
}

/* dist_mode 1 moves to dist, 0 by dist. */
int p9016_pmove(int axis, int dist, int dist_mode, int vel_mode)
{
    return sim_move(axis, dist, dist_mode == 1);
}

int p9016_vmove(int axis, int plus_dir, int vel_mode)
{
    sim_axis *a = sim_axis_get(axis);
    if (a == NULL)
        return SIM_ERR_PARAM;
    return sim_run(axis, plus_dir ? a->max_vel : -a->max_vel);
}

int p9016_stop(int axis, int emg_stop)
{
    return sim_stop(axis);
}

int p9016_home_move(int axis, int plus_dir)
{
    return sim_home(axis);
}

/* cntr_no 0 is the command counter, 1 the feedback counter. */
int p9016_get_pos(int axis, int cntr_no, int *pos)
{
    sim_axis *a = sim_axis_get(axis);
    if (a == NULL || cntr_no < 0 || cntr_no > 1)
        return SIM_ERR_PARAM;
    *pos = (int)lround(cntr_no == 0 ? a->cmd : a->act);
    return SIM_OK;
}

int p9016_set_pos(int axis, int cntr_no, int pos)
{
    return sim_set_pos(axis, cntr_no, pos);
}

int p9016_get_motion_status(int axis, unsigned int *status)
{
    sim_axis *a = sim_axis_get(axis);
    if (a == NULL)
        return SIM_ERR_PARAM;
    *status = a->running;
    return SIM_OK;
}

int p9016_get_current_speed(int axis, double *speed)
{
    sim_axis *a = sim_axis_get(axis);
    if (a == NULL)
        return SIM_ERR_PARAM;
    *speed = a->vel;
    return SIM_OK;
}

/* Bit 4: emergency stop input, set while released; bit 2: home switch, set at command position 0. */
int p9016_get_io_status(int axis, unsigned int *status)
{
    sim_axis *a = sim_axis_get(axis);
    if (a == NULL)
        return SIM_ERR_PARAM;
    *status = 1u << 4 | (lround(a->cmd) == 0 ? 1u << 2 : 0);
    return SIM_OK;
}

int p9016_set_do(int card_no, unsigned int data)
{
    return sim_dout_set(card_no, data);
}

int p9016_get_do(int card_no, unsigned int *data)
{
    return sim_dout_get(card_no, data);
}

/* The inputs are wired back to the outputs. */
int p9016_get_di(int card_no, unsigned int *data)
{
    return p9016_get_do(card_no, data);
}

int p9016_cmp_enable(int card_no, int index, int enable, int level, int source, int length)
{
    return sim_cmp_enable(card_no, index, enable, level, source, length);
}

int p9016_cmp_set_ref(int card_no, int index, int pos)
{
    return sim_cmp_set_ref(card_no, index, pos);
}

int p9016_cmp_get_status(int card_no, int index, int *status)
{
    return sim_cmp_get_status(card_no, index, status);
}

int p9016_get_version(int card_no, unsigned int *api, unsigned int *driver, unsigned int *logic)
{
    if (sim_card_get(card_no) == NULL)
        return SIM_ERR_PARAM;
    *api = API_VER;
    *driver = DRIVER_VER;
    *logic = LOGIC_VER;
    return SIM_OK;
}
