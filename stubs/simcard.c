/* The simulated motion card shared by the PCI-9016 and PCI-9018 stand-ins (see simcard.h). */
#include <stdlib.h>
#include <string.h>
#include <time.h>
#include "simcard.h"

static int opened;
static int per_card;
static int installed[SIM_MAX_CARD];
static sim_card cards[SIM_MAX_CARD];
static sim_axis *axes;

static double now(void)
{
    struct timespec t;
    clock_gettime(CLOCK_MONOTONIC, &t);
    return t.tv_sec + t.tv_nsec / 1e9;
}

int sim_open(const char *env, int axes_per_card, unsigned int dout, int *count, int *ids)
{
    const char *list = getenv(env);
    char *end;
    int i, n = 0;

    if (opened)
        return SIM_ERR_OPEN;
    per_card = axes_per_card;
    memset(installed, 0, sizeof installed);
    memset(cards, 0, sizeof cards);
    free(axes);
    axes = calloc(SIM_MAX_CARD * per_card, sizeof *axes);
    if (list == NULL)
        list = "0";
    for (;;) {
        long id = strtol(list, &end, 10);
        if (end == list)
            break;
        list = end;
        if (id >= 0 && id < SIM_MAX_CARD && !installed[id]) {
            installed[id] = 1;
            ids[n++] = (int)id;
        }
    }
    for (i = 0; i < SIM_MAX_CARD; i++)
        cards[i].dout = dout;
    *count = n;
    opened = 1;
    return SIM_OK;
}

int sim_close(void)
{
    opened = 0;
    return SIM_OK;
}

sim_card *sim_card_get(int card)
{
    if (!opened || card < 0 || card >= SIM_MAX_CARD || !installed[card])
        return NULL;
    return &cards[card];
}

/* Removes in order the waiting references that a move of the axis from 'from' to 'to' reaches. */
static void cmp_match(int axis, double from, double to)
{
    sim_cmp *c = &cards[axis / per_card].cmp;
    double lo = from < to ? from : to, hi = from < to ? to : from;

    if (!c->enable || c->source != axis % per_card)
        return;
    while (c->count > 0 && c->refs[0] >= lo && c->refs[0] <= hi) {
        memmove(c->refs, c->refs + 1, (size_t)--c->count * sizeof c->refs[0]);
        c->matches++;
    }
}

static void shift(int axis, double dist)
{
    sim_axis *a = &axes[axis];
    cmp_match(axis, a->cmd, a->cmd + dist);
    a->cmd += dist;
    a->act += sim_act_sign(a) * dist;
}

int sim_param_slot(int param_num)
{
    return param_num == 1000 || (param_num >= 1004 && param_num <= 1017) ? param_num - 1000 : -1;
}

int sim_set_param(int axis, int param_num, int value)
{
    sim_axis *a = sim_axis_get(axis);
    if (a == NULL || sim_param_slot(param_num) < 0)
        return SIM_ERR_PARAM;
    a->config[sim_param_slot(param_num)] = value;
    return SIM_OK;
}

/* Slots 4 and 6: PN_InvertOutputDirection and PN_InvertInputDirection. */
int sim_act_sign(const sim_axis *a)
{
    return (a->config[4] != 0) != (a->config[6] != 0) ? -1 : 1;
}

sim_axis *sim_axis_get(int axis)
{
    sim_axis *a;
    if (axis < 0 || sim_card_get(axis / per_card) == NULL)
        return NULL;
    a = &axes[axis];
    if (a->running) {
        double t = now();
        shift(axis, a->vel * (t - a->start));
        a->start = t;
    }
    return a;
}

int sim_move(int axis, double pos, int absolute)
{
    sim_axis *a = sim_axis_get(axis);
    if (a == NULL)
        return SIM_ERR_PARAM;
    if (a->running)
        return SIM_ERR_BUSY;
    shift(axis, absolute ? pos - a->cmd : pos);
    return SIM_OK;
}

int sim_set_pos(int axis, int counter, double pos)
{
    sim_axis *a = sim_axis_get(axis);
    if (a == NULL || counter < 0 || counter > 1)
        return SIM_ERR_PARAM;
    if (counter == 0)
        a->cmd = pos;
    else
        a->act = pos;
    return SIM_OK;
}

int sim_set_profile(int axis, double min_vel, double max_vel, double accel, double decel,
                    double jerk)
{
    sim_axis *a = sim_axis_get(axis);
    if (a == NULL)
        return SIM_ERR_PARAM;
    a->min_vel = min_vel;
    a->max_vel = max_vel;
    a->accel = accel;
    a->decel = decel;
    a->jerk = jerk;
    return SIM_OK;
}

int sim_run(int axis, double vel)
{
    sim_axis *a = sim_axis_get(axis);
    if (a == NULL)
        return SIM_ERR_PARAM;
    if (a->running)
        return SIM_ERR_BUSY;
    a->vel = vel;
    a->start = now();
    a->running = 1;
    return SIM_OK;
}

int sim_stop(int axis)
{
    sim_axis *a = sim_axis_get(axis);
    if (a == NULL)
        return SIM_ERR_PARAM;
    a->running = 0;
    a->vel = 0;
    return SIM_OK;
}

int sim_home(int axis)
{
    int rtn = sim_move(axis, 0, 1);
    if (rtn == SIM_OK) {
        sim_axis *a = sim_axis_get(axis);
        a->act = 0;
        a->homed = 1;
    }
    return rtn;
}

int sim_dout_set(int card, unsigned int word)
{
    sim_card *c = sim_card_get(card);
    if (c == NULL)
        return SIM_ERR_PARAM;
    c->dout = word & 0xFFFF;
    return SIM_OK;
}

int sim_dout_get(int card, unsigned int *word)
{
    sim_card *c = sim_card_get(card);
    if (c == NULL)
        return SIM_ERR_PARAM;
    *word = c->dout;
    return SIM_OK;
}

static sim_cmp *cmp_get(int card, int index)
{
    sim_card *c = sim_card_get(card);
    return c != NULL && index == 0 ? &c->cmp : NULL;
}

int sim_cmp_enable(int card, int index, int enable, int level, int source, int length)
{
    sim_cmp *c = cmp_get(card, index);
    if (c == NULL || source < 0 || source > 3)
        return SIM_ERR_PARAM;
    c->enable = enable;
    c->level = level;
    c->source = source;
    c->length = length;
    return SIM_OK;
}

int sim_cmp_set_ref(int card, int index, int pos)
{
    sim_cmp *c = cmp_get(card, index);
    if (c == NULL || c->count == SIM_CMP_DEPTH)
        return SIM_ERR_PARAM;
    c->refs[c->count++] = pos;
    return SIM_OK;
}

/* Fills queFull, queEmpty, queItem, curRef and matchCount, in that order. */
int sim_cmp_get_status(int card, int index, int *status)
{
    sim_cmp *c = cmp_get(card, index);
    if (c == NULL)
        return SIM_ERR_PARAM;
    status[0] = c->count == SIM_CMP_DEPTH;
    status[1] = c->count == 0;
    status[2] = c->count;
    status[3] = c->count > 0 ? c->refs[0] : 0;
    status[4] = c->matches;
    return SIM_OK;
}
