/*
 * The simulated motion card that the PCI-9016 and PCI-9018 stand-ins share: installed cards,
 * axes that move at once or run at a speed until stopped, compare channel 0 and digital I/O.
 */
#ifndef SIMCARD_H
#define SIMCARD_H

#define SIM_MAX_CARD 16
#define SIM_CMP_DEPTH 16

#define SIM_OK 0
#define SIM_ERR_PARAM 1
#define SIM_ERR_OPEN 12
#define SIM_ERR_BUSY 202

typedef struct {
    double cmd, act;        /* command and feedback positions */
    double vel;             /* signed speed while running */
    double start;           /* time the run was last advanced */
    int running;
    double min_vel, max_vel, accel, decel, jerk;
    int enabled, homed;
    int config[32];         /* settings the card is given: slot PN_NUMBER - 1000, else 18 on */
    double real_config[32];
} sim_axis;

typedef struct {
    int enable, level, source, length;
    int refs[SIM_CMP_DEPTH];
    int count, matches;
} sim_cmp;

typedef struct {
    unsigned int dout;
    sim_cmp cmp;
} sim_card;

/* Reads the card ids from the environment variable env, resets all state; SIM_ERR_OPEN if open. */
int sim_open(const char *env, int axes_per_card, unsigned int dout, int *count, int *ids);
int sim_close(void);
/* The config slot of a PN_NUMBER (1000, 1004..1017), or -1; sim_set_param stores an axis's one. */
int sim_param_slot(int param_num);
int sim_set_param(int axis, int param_num, int value);
/* -1 when exactly one of output and input direction is inverted: feedback counts against command. */
int sim_act_sign(const sim_axis *a);
/* The axis brought up to the present, or NULL when it or its card is not installed. */
sim_axis *sim_axis_get(int axis);
sim_card *sim_card_get(int card);
/* Moves the axis at once to pos (absolute) or by pos: SIM_ERR_BUSY while it runs. */
int sim_move(int axis, double pos, int absolute);
/* Sets counter 0 (command) or 1 (feedback) of the axis. */
int sim_set_pos(int axis, int counter, double pos);
int sim_set_profile(int axis, double min_vel, double max_vel, double accel, double decel,
                    double jerk);
/* Runs the axis at vel until sim_stop: SIM_ERR_BUSY while it runs. */
int sim_run(int axis, double vel);
int sim_stop(int axis);
/* Goes to the home switch at 0: both positions 0, homed. */
int sim_home(int axis);
/* The card's 16 output bits; the inputs are wired back to them. */
int sim_dout_set(int card, unsigned int word);
int sim_dout_get(int card, unsigned int *word);
/* Compare channel index of the card: stores its settings; source is the card's axis 0..3. */
int sim_cmp_enable(int card, int index, int enable, int level, int source, int length);
int sim_cmp_set_ref(int card, int index, int pos);
int sim_cmp_get_status(int card, int index, int *status);

#endif
