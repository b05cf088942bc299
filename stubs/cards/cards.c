/*
 * Stand-in for the motion cards and their Windows DLLs: 8102.dll (HSL_Motion), 8132.dll,
 * 8134.dll, 8144.dll, 8154.dll (with DB-8152), 8158.dll (with DB-8152), 8164.dll and 8174.dll.
 * One shared library (libcards.so), mapped for each of those DLL names by the <dllmap> entries
 * in the program's app.config. It exports every function the program's Declare modules declare
 * (HSL_Motion.vb, Pci_8132.vb, Pci_8134.vb, PCI_8144.vb, PCI_8154.vb, PCI_8158.vb, PCI_8164.vb,
 * PCI_8174.vb), under the entry point each Declare names.
 *
 * Plain behaviour, no canned answers: per family, card and axis it keeps what was set and gives
 * it back. Moves (absolute, relative, line, arc) and home end at once at their end point (home
 * at 0); a velocity move reports its speed, without sign, until a stop. motion_done follows each family's
 * convention as its callers read it: 8132/8134 nonzero when done; 8102/8154/8158/8164/8174 0
 * when stopped (12, "at FH speed", while a velocity move runs); 8144 through its ByRef status.
 * initial reports the cards: a count (8132, 8134 W_8134_InitialA, 8164) or a card-id bit mask
 * (8102, 8144, 8154, 8158, 8174). Axis numbers are stored as the callers give them.
 *
 * Settings: NMC_CARDS_<family> (e.g. NMC_CARDS_8158=2) is the number of cards of that family,
 * 1 when unset (0..16).
 * Test entry points: nmc_set_io(family, card, axis, bits) sets io bits; nmc_get(entry, key,
 * argno) gives back an argument of the last call of an entry point for that key (first arg).
 *
 * Integral parameters are int32, fractional ones double; 8134's VB Long parameters int64.
 */
#include <stdint.h>
#include <stdlib.h>
#include <string.h>
#include <math.h>
#include <pthread.h>

#define EXPORT __attribute__((visibility("default")))

enum { F8102, F8132, F8134, F8144, F8154, F8158, F8164, F8174, NFAM };
static const int fam_no[NFAM] = { 8102, 8132, 8134, 8144, 8154, 8158, 8164, 8174 };
static const int axes_per_card[NFAM] = { 2, 2, 4, 4, 4, 8, 4, 4 };

#define MAXCARDS 16
#define MAXAXES (MAXCARDS * 8)
#define ERR_AXIS (-1)

typedef struct {
    double pos, cmd, target, speed;
    int moving, servo, io, err, remain;
} axis_t;

typedef struct {
    int gpio_in, gpio_out, db_io, secu;
    double db_master, db_slave, db_speed, db_cmd;
    int db_moving;
} card_t;

static axis_t axes[NFAM][MAXAXES];
static card_t cards[NFAM][MAXCARDS];
static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;

/* Last arguments per entry point and key (the first argument), for nmc_get. */
typedef struct { char name[48]; int key; int n; double v[12]; } rec_t;
static rec_t *recs;
static int nrecs, caprecs;

static void rec(const char *name, int n, const double *v)
{
    int key = n > 0 ? (int)v[0] : 0, i;
    pthread_mutex_lock(&lock);
    for (i = 0; i < nrecs; i++)
        if (recs[i].key == key && strcmp(recs[i].name, name) == 0) break;
    if (i == nrecs) {
        if (nrecs == caprecs) {
            caprecs = caprecs ? caprecs * 2 : 256;
            recs = realloc(recs, caprecs * sizeof *recs);
        }
        strncpy(recs[i].name, name, sizeof recs[i].name - 1);
        recs[i].name[sizeof recs[i].name - 1] = 0;
        recs[i].key = key;
        nrecs++;
    }
    recs[i].n = n > 12 ? 12 : n;
    memcpy(recs[i].v, v, recs[i].n * sizeof *v);
    pthread_mutex_unlock(&lock);
}

static int fam_index(int family)
{
    for (int f = 0; f < NFAM; f++) if (fam_no[f] == family) return f;
    return -1;
}

static axis_t *ax(int f, int axis) { return axis >= 0 && axis < MAXAXES ? &axes[f][axis] : NULL; }
static card_t *cd(int f, int card) { return card >= 0 && card < MAXCARDS ? &cards[f][card] : NULL; }

static int card_count(int f)
{
    static const char *names[NFAM] = { "NMC_CARDS_8102", "NMC_CARDS_8132", "NMC_CARDS_8134",
        "NMC_CARDS_8144", "NMC_CARDS_8154", "NMC_CARDS_8158", "NMC_CARDS_8164", "NMC_CARDS_8174" };
    const char *s = getenv(names[f]);
    int n = s && *s ? atoi(s) : 1;
    return n < 0 ? 0 : n > MAXCARDS ? MAXCARDS : n;
}

/* A count of cards, or a bit mask with one bit per card id. */
static int cards_count(int f) { return card_count(f); }
static int cards_mask(int f) { int n = card_count(f); return n >= 31 ? 0x7fffffff : (1 << n) - 1; }

/* Version words, base addresses and IRQs answer per card: distinct, derived from the number. */
static int card_version(int f, int card, int k) { (void)f; return 100 * (k + 1) + card; }
static int card_base(int f, int card, int k) { (void)f; return 0xC000 + card * 0x100 + k * 0x80; }
static int card_irq(int f, int card) { (void)f; return 9 + card; }

static void settle(axis_t *a, double p)
{
    a->pos = a->cmd = a->target = p;
    a->speed = 0;
    a->moving = 0;
}

static int move_to(int f, int axis, double p)
{
    axis_t *a = ax(f, axis);
    if (!a) return ERR_AXIS;
    settle(a, p);
    return 0;
}

static int move_by(int f, int axis, double d)
{
    axis_t *a = ax(f, axis);
    if (!a) return ERR_AXIS;
    a->pos += d;
    a->cmd += d;
    a->target += d;
    a->speed = 0;
    a->moving = 0;
    return 0;
}

static int vmove(int f, int axis, double speed)
{
    axis_t *a = ax(f, axis);
    if (!a) return ERR_AXIS;
    a->speed = fabs(speed);
    a->moving = 1;
    return 0;
}

static int vchange(int f, int axis, double speed)
{
    axis_t *a = ax(f, axis);
    if (!a) return ERR_AXIS;
    if (a->moving) a->speed = fabs(speed);
    return 0;
}

static int stop(int f, int axis)
{
    axis_t *a = ax(f, axis);
    if (!a) return ERR_AXIS;
    a->speed = 0;
    a->moving = 0;
    return 0;
}

static int home(int f, int axis) { return move_to(f, axis, 0); }

static int move_list(int f, int n, const int32_t *map, const double *pos)
{
    for (int i = 0; i < n; i++)
        if (move_to(f, map[i], pos[i])) return ERR_AXIS;
    return 0;
}

/* Two-axis moves name the card; pair 0 is the card's first two axes (x, y), pair 1 the next (z, u). */
static int pair_axis(int f, int card, int pair, int k) { return card * axes_per_card[f] + 2 * pair + k; }

static int line_to(int f, int card, int pair, double x, double y)
{
    if (!cd(f, card)) return ERR_AXIS;
    move_to(f, pair_axis(f, card, pair, 0), x);
    return move_to(f, pair_axis(f, card, pair, 1), y);
}

static int line_by(int f, int card, int pair, double dx, double dy)
{
    if (!cd(f, card)) return ERR_AXIS;
    move_by(f, pair_axis(f, card, pair, 0), dx);
    return move_by(f, pair_axis(f, card, pair, 1), dy);
}

/* Arc given by centre and angle (degrees, counter-clockwise): ends at the rotated point. */
static int arc_angle(int f, int card, int pair, double xc, double yc, double angle)
{
    axis_t *x = ax(f, pair_axis(f, card, pair, 0)), *y = ax(f, pair_axis(f, card, pair, 1));
    if (!cd(f, card) || !x || !y) return ERR_AXIS;
    double r = angle * M_PI / 180, dx = x->cmd - xc, dy = y->cmd - yc;
    double ex = xc + dx * cos(r) - dy * sin(r), ey = yc + dx * sin(r) + dy * cos(r);
    settle(x, ex);
    settle(y, ey);
    return 0;
}

static int set_io_word(int f, int axis, int v) { axis_t *a = ax(f, axis); if (!a) return ERR_AXIS; a->io = v; return 0; }

/* Test entry point: sets the io bits of an axis (axis within the card, or card 0 and the
 * global axis number); axis -1 sets the card's gpio input word, -2 its DB-8152 io word. */
EXPORT int nmc_set_io(int family, int card, int axis, int bits)
{
    int f = fam_index(family);
    if (f < 0) return ERR_AXIS;
    if (axis == -1 || axis == -2) {
        card_t *c = cd(f, card);
        if (!c) return ERR_AXIS;
        if (axis == -1) c->gpio_in = bits; else c->db_io = bits;
        return 0;
    }
    return set_io_word(f, card * axes_per_card[f] + axis, bits);
}

/* Test entry point: argument argno (1-based) of the last call of entry point `entry` whose
 * first argument was `key` (0 for calls without arguments); NaN when there was none. */
EXPORT double nmc_get(const char *entry, int key, int argno)
{
    double r = NAN;
    pthread_mutex_lock(&lock);
    for (int i = 0; i < nrecs; i++)
        if (recs[i].key == key && strcmp(recs[i].name, entry) == 0) {
            if (argno >= 1 && argno <= recs[i].n) r = recs[i].v[argno - 1];
            break;
        }
    pthread_mutex_unlock(&lock);
    return r;
}

#define REC(...) do { double v_[] = { __VA_ARGS__ }; rec(__func__, sizeof v_ / sizeof v_[0], v_); } while (0)
#define REC0() rec(__func__, 0, NULL)
#define AX(f, a) axis_t *A = ax(f, a); if (!A) return ERR_AXIS
#define CD(f, c) card_t *C = cd(f, c); if (!C) return ERR_AXIS
#define CDV(f, c) card_t *C = cd(f, c); if (!C) return

/* ---- entry points, as the Declare modules name them ---- */
EXPORT int32_t B_8102_close(void)
{
    REC0();
    return 0;
}

EXPORT int32_t B_8102_emg_stop(int32_t AxisNo)
{
    REC(AxisNo);
    return stop(F8102, AxisNo);
}

EXPORT int32_t B_8102_enable_sd(int32_t AxisNo, int32_t sd_enable)
{
    REC(AxisNo, sd_enable);
    return 0;
}

EXPORT int32_t B_8102_enable_soft_limit(int32_t AxisNo, int32_t Soft_Limit_mode)
{
    REC(AxisNo, Soft_Limit_mode);
    return 0;
}

EXPORT int32_t B_8102_get_command(int32_t AxisNo, int32_t *Cmd)
{
    AX(F8102, AxisNo);
    *Cmd = (int32_t)lround(A->cmd);
    return 0;
}

EXPORT int32_t B_8102_get_current_speed(int32_t AxisNo, double *Speed)
{
    AX(F8102, AxisNo);
    *Speed = A->speed;
    return 0;
}

EXPORT int32_t B_8102_get_gpio_input(int32_t CardNo, int32_t *DI_Data)
{
    CD(F8102, CardNo);
    *DI_Data = C->gpio_in;
    return 0;
}

EXPORT int32_t B_8102_get_gpio_output(int32_t CardNo, int32_t *Do_Data)
{
    CD(F8102, CardNo);
    *Do_Data = C->gpio_out;
    return 0;
}

EXPORT int32_t B_8102_disable_soft_limit(int32_t AxisNo)
{
    REC(AxisNo);
    return 0;
}

EXPORT int32_t B_8102_home_move(int32_t AxisNo, double svel, double mvel, double Tacc)
{
    REC(AxisNo, svel, mvel, Tacc);
    return home(F8102, AxisNo);
}

EXPORT int32_t B_8102_home_search(int32_t AxisNo, double svel, double mvel, double Tacc, double ORGOffset)
{
    REC(AxisNo, svel, mvel, Tacc, ORGOffset);
    return home(F8102, AxisNo);
}

EXPORT int32_t B_8102_pulser_vmove(int32_t AxisNo, double SpeedLimit)
{
    REC(AxisNo, SpeedLimit);
    return vmove(F8102, AxisNo, 0);
}

EXPORT int32_t B_8102_select_pin23_input(int32_t CardNo, int32_t Selection)
{
    REC(CardNo, Selection);
    return 0;
}

EXPORT int32_t B_8102_select_pin57_input(int32_t CardNo, int32_t Selection)
{
    REC(CardNo, Selection);
    return 0;
}

EXPORT int32_t B_8102_set_gpio_output(int32_t CardNo, int32_t Do_Data)
{
    CD(F8102, CardNo);
    C->gpio_out = Do_Data;
    return 0;
}

EXPORT int32_t B_8102_start_sa_move(int32_t AxisNo, double Pos, double svel, double mvel, double Tacc, double Tdec, double SVacc, double SVdec)
{
    REC(AxisNo, Pos, svel, mvel, Tacc, Tdec, SVacc, SVdec);
    return move_to(F8102, AxisNo, Pos);
}

EXPORT int32_t B_8102_start_sr_move(int32_t AxisNo, double Dist, double svel, double mvel, double Tacc, double Tdec, double SVacc, double SVdec)
{
    REC(AxisNo, Dist, svel, mvel, Tacc, Tdec, SVacc, SVdec);
    return move_by(F8102, AxisNo, Dist);
}

EXPORT int32_t B_8102_start_ta_move(int32_t AxisNo, double Pos, double svel, double mvel, double Tacc, double Tdec)
{
    REC(AxisNo, Pos, svel, mvel, Tacc, Tdec);
    return move_to(F8102, AxisNo, Pos);
}

EXPORT int32_t B_8102_start_tr_move(int32_t AxisNo, double Dist, double svel, double mvel, double Tacc, double Tdec)
{
    REC(AxisNo, Dist, svel, mvel, Tacc, Tdec);
    return move_by(F8102, AxisNo, Dist);
}

EXPORT int32_t B_8102_sv_move(int32_t AxisNo, double svel, double mvel, double Tacc, double SVacc)
{
    REC(AxisNo, svel, mvel, Tacc, SVacc);
    return vmove(F8102, AxisNo, mvel);
}

EXPORT int32_t B_8102_tv_move(int32_t AxisNo, double svel, double mvel, double Tacc)
{
    REC(AxisNo, svel, mvel, Tacc);
    return vmove(F8102, AxisNo, mvel);
}

EXPORT int32_t B_8102_get_io_status(int32_t AxisNo, int32_t *IoSts)
{
    AX(F8102, AxisNo);
    *IoSts = A->io;
    return 0;
}

EXPORT int32_t B_8102_get_position(int32_t AxisNo, double *Pos)
{
    AX(F8102, AxisNo);
    *Pos = A->pos;
    return 0;
}

EXPORT int32_t B_8102_get_target_pos(int32_t AxisNo, double *TargetPos)
{
    AX(F8102, AxisNo);
    *TargetPos = A->target;
    return 0;
}

EXPORT int32_t B_8102_get_version(int32_t CardNo, int32_t *lhv, int32_t *ldv, int32_t *lsv)
{
    CD(F8102, CardNo);
    *lhv = card_version(F8102, CardNo, 0);
    *ldv = card_version(F8102, CardNo, 1);
    *lsv = card_version(F8102, CardNo, 2);
    return 0;
}

EXPORT int32_t B_8102_initial(int32_t *CardIdInBit, int32_t Manual_ID)
{
    REC(*CardIdInBit, Manual_ID);
    *CardIdInBit = cards_mask(F8102);
    return 0;
}

EXPORT int32_t B_8102_int_control(int32_t AxisNo, int32_t INT_enable)
{
    REC(AxisNo, INT_enable);
    return 0;
}

EXPORT int32_t B_8102_motion_done(int32_t AxisNo)
{
    AX(F8102, AxisNo);
    return A->moving ? 12 : 0;
}

EXPORT int32_t B_8102_reset_error_counter(int32_t AxisNo)
{
    REC(AxisNo);
    AX(F8102, AxisNo);
    A->err = 0;
    return 0;
}

EXPORT int32_t B_8102_reset_target_pos(int32_t AxisNo, double arg2)
{
    AX(F8102, AxisNo);
    A->target = arg2;
    return 0;
}

EXPORT int32_t B_8102_sd_stop(int32_t AxisNo, double Single_axis_move_time_dec)
{
    REC(AxisNo, Single_axis_move_time_dec);
    return stop(F8102, AxisNo);
}

EXPORT int32_t B_8102_set_alm(int32_t AxisNo, int32_t alm_logic, int32_t alm_mode)
{
    REC(AxisNo, alm_logic, alm_mode);
    return 0;
}

EXPORT int32_t B_8102_set_command(int32_t AxisNo, int32_t Pos)
{
    REC(AxisNo, Pos);
    AX(F8102, AxisNo);
    A->cmd = Pos;
    return 0;
}

EXPORT int32_t B_8102_set_erc(int32_t AxisNo, int32_t erc_logic, int32_t ERC_Pulse_Width)
{
    REC(AxisNo, erc_logic, ERC_Pulse_Width);
    return 0;
}

EXPORT int32_t B_8102_set_fa_speed(int32_t AxisNo, double FA_Speed)
{
    REC(AxisNo, FA_Speed);
    return 0;
}

EXPORT int32_t B_8102_set_feedback_src(int32_t AxisNo, int32_t Feedback_Src)
{
    REC(AxisNo, Feedback_Src);
    return 0;
}

EXPORT int32_t B_8102_set_gpio_int_factor(int32_t AxisNo, int32_t int_factor)
{
    REC(AxisNo, int_factor);
    return 0;
}

EXPORT int32_t B_8102_set_home_config(int32_t AxisNo, int32_t Home_mode, int32_t org_logic, int32_t ez_logic, int32_t ez_count, int32_t ERC_Out)
{
    REC(AxisNo, Home_mode, org_logic, ez_logic, ez_count, ERC_Out);
    return 0;
}

EXPORT int32_t B_8102_set_inp(int32_t AxisNo, int32_t inp_enable, int32_t inp_logic)
{
    REC(AxisNo, inp_enable, inp_logic);
    return 0;
}

EXPORT int32_t B_8102_set_latch_source(int32_t AxisNo, int32_t ltc_src)
{
    REC(AxisNo, ltc_src);
    return 0;
}

EXPORT int32_t B_8102_set_limit_logic(int32_t AxisNo, int32_t LIMIT_Logic)
{
    REC(AxisNo, LIMIT_Logic);
    return 0;
}

EXPORT int32_t B_8102_set_limit_mode(int32_t AxisNo, int32_t Limit_mode)
{
    REC(AxisNo, Limit_mode);
    return 0;
}

EXPORT int32_t B_8102_set_ltc_logic(int32_t AxisNo, int32_t ltc_logic)
{
    REC(AxisNo, ltc_logic);
    return 0;
}

EXPORT int32_t B_8102_set_move_ratio(int32_t AxisNo, double move_ratio)
{
    REC(AxisNo, move_ratio);
    return 0;
}

EXPORT int32_t B_8102_set_pcs_logic(int32_t AxisNo, int32_t pcs_logic)
{
    REC(AxisNo, pcs_logic);
    return 0;
}

EXPORT int32_t B_8102_set_pls_iptmode(int32_t AxisNo, int32_t PLS_Iptmode, int32_t PLS_logic)
{
    REC(AxisNo, PLS_Iptmode, PLS_logic);
    return 0;
}

EXPORT int32_t B_8102_set_pls_outmode(int32_t AxisNo, int32_t PLS_outmode)
{
    REC(AxisNo, PLS_outmode);
    return 0;
}

EXPORT int32_t B_8102_set_position(int32_t AxisNo, double arg2)
{
    REC(AxisNo, arg2);
    AX(F8102, AxisNo);
    A->pos = arg2;
    return 0;
}

EXPORT int32_t B_8102_set_pulser_iptmode(int32_t AxisNo, int32_t arg2, int32_t arg3)
{
    REC(AxisNo, arg2, arg3);
    return 0;
}

EXPORT int32_t B_8102_set_sd(int32_t AxisNo, int32_t sd_logic, int32_t sd_latch, int32_t sd_mode)
{
    REC(AxisNo, sd_logic, sd_latch, sd_mode);
    return 0;
}

EXPORT int32_t B_8102_set_servo(int32_t AxisNo, int32_t SVON_logic)
{
    REC(AxisNo, SVON_logic);
    AX(F8102, AxisNo);
    A->servo = SVON_logic;
    return 0;
}

EXPORT int32_t B_8102_set_soft_limit(int32_t AxisNo, double PLUS_Limit, double NEG_Limit)
{
    REC(AxisNo, PLUS_Limit, NEG_Limit);
    return 0;
}

EXPORT int32_t B_8102_start_sa_arc_xy(int32_t CardNo, double dblCenterX, double dblCenterY, double Single_axis_move_position_rel, double Single_axis_move_position_rel5, int32_t srtDIR, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec, double Single_axis_move_s_vsacc, double Single_axis_move_s_vsdec)
{
    REC(CardNo, dblCenterX, dblCenterY, Single_axis_move_position_rel, Single_axis_move_position_rel5, srtDIR, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec, Single_axis_move_s_vsacc, Single_axis_move_s_vsdec);
    return line_to(F8102, CardNo, 0, Single_axis_move_position_rel, Single_axis_move_position_rel5);
}

EXPORT int32_t B_8102_start_sa_move_xy(int32_t CardNo, double Single_axis_move_position_rel, double Single_axis_move_position_rel3, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec, double Single_axis_move_s_vsacc, double Single_axis_move_s_vsdec)
{
    REC(CardNo, Single_axis_move_position_rel, Single_axis_move_position_rel3, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec, Single_axis_move_s_vsacc, Single_axis_move_s_vsdec);
    return line_to(F8102, CardNo, 0, Single_axis_move_position_rel, Single_axis_move_position_rel3);
}

EXPORT int32_t B_8102_start_sr_arc_xy(int32_t CardNo, double dblCenterX, double dblCenterY, double Single_axis_move_position_rel, double Single_axis_move_position_rel5, int32_t srtDIR, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec, double Single_axis_move_s_vsacc, double Single_axis_move_s_vsdec)
{
    REC(CardNo, dblCenterX, dblCenterY, Single_axis_move_position_rel, Single_axis_move_position_rel5, srtDIR, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec, Single_axis_move_s_vsacc, Single_axis_move_s_vsdec);
    return line_by(F8102, CardNo, 0, Single_axis_move_position_rel, Single_axis_move_position_rel5);
}

EXPORT int32_t B_8102_start_sr_move_xy(int32_t CardNo, double Single_axis_move_position_rel, double Single_axis_move_position_rel3, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec, double Single_axis_move_s_vsacc, double Single_axis_move_s_vsdec)
{
    REC(CardNo, Single_axis_move_position_rel, Single_axis_move_position_rel3, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec, Single_axis_move_s_vsacc, Single_axis_move_s_vsdec);
    return line_by(F8102, CardNo, 0, Single_axis_move_position_rel, Single_axis_move_position_rel3);
}

EXPORT int32_t B_8102_start_ta_arc_xy(int32_t CardNo, double dblCenterX, double dblCenterY, double Single_axis_move_position_rel, double Single_axis_move_position_rel5, int32_t srtDIR, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec)
{
    REC(CardNo, dblCenterX, dblCenterY, Single_axis_move_position_rel, Single_axis_move_position_rel5, srtDIR, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec);
    return line_to(F8102, CardNo, 0, Single_axis_move_position_rel, Single_axis_move_position_rel5);
}

EXPORT int32_t B_8102_start_ta_move_xy(int32_t CardNo, double Single_axis_move_position_rel, double Single_axis_move_position_rel3, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec)
{
    REC(CardNo, Single_axis_move_position_rel, Single_axis_move_position_rel3, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec);
    return line_to(F8102, CardNo, 0, Single_axis_move_position_rel, Single_axis_move_position_rel3);
}

EXPORT int32_t B_8102_start_tr_arc_xy(int32_t CardNo, double dblCenterX, double dblCenterY, double Single_axis_move_position_rel, double Single_axis_move_position_rel5, int32_t srtDIR, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec)
{
    REC(CardNo, dblCenterX, dblCenterY, Single_axis_move_position_rel, Single_axis_move_position_rel5, srtDIR, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec);
    return line_by(F8102, CardNo, 0, Single_axis_move_position_rel, Single_axis_move_position_rel5);
}

EXPORT int32_t B_8102_start_tr_move_xy(int32_t CardNo, double Single_axis_move_position_rel, double Single_axis_move_position_rel3, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec)
{
    REC(CardNo, Single_axis_move_position_rel, Single_axis_move_position_rel3, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec);
    return line_by(F8102, CardNo, 0, Single_axis_move_position_rel, Single_axis_move_position_rel3);
}

EXPORT int32_t B_8132_a_move(int32_t AxisNo, double OM_Position1, double MP_Start_vel, double MP_Max_vel, double MP_Acceleration)
{
    REC(AxisNo, OM_Position1, MP_Start_vel, MP_Max_vel, MP_Acceleration);
    return move_to(F8132, AxisNo, OM_Position1);
}

EXPORT int32_t B_8132_Close(int32_t AxisNo)
{
    REC(AxisNo);
    return 0;
}

EXPORT int32_t B_8132_Get_Base_Addr(int32_t CardNo, int32_t *baseaddr, int32_t *baseaddr2)
{
    CD(F8132, CardNo);
    *baseaddr = card_base(F8132, CardNo, 0);
    *baseaddr2 = card_base(F8132, CardNo, 1);
    return 0;
}

EXPORT int32_t B_8132_get_command(int32_t AxisNo, double *Cmd)
{
    AX(F8132, AxisNo);
    *Cmd = A->cmd;
    return 0;
}

EXPORT int32_t B_8132_get_current_speed(int32_t AxisNo, double *Speed)
{
    AX(F8132, AxisNo);
    *Speed = A->speed;
    return 0;
}

EXPORT int32_t B_8132_get_io_status(int32_t AxisNo, int32_t *IoSts)
{
    AX(F8132, AxisNo);
    *IoSts = A->io;
    return 0;
}

EXPORT int32_t B_8132_Get_IRQ_Channel(int32_t CardNo, int32_t *irqlevel)
{
    CD(F8132, CardNo);
    *irqlevel = card_irq(F8132, CardNo);
    return 0;
}

EXPORT int32_t B_8132_get_position(int32_t AxisNo, double *Pos)
{
    AX(F8132, AxisNo);
    *Pos = A->pos;
    return 0;
}

EXPORT int32_t B_8132_InitialA(int32_t *TotalCards)
{
    REC(*TotalCards);
    *TotalCards = cards_count(F8132);
    return 0;
}

EXPORT int32_t B_8132_motion_done(int32_t AxisNo)
{
    AX(F8132, AxisNo);
    return A->moving ? 0 : 1;
}

EXPORT int32_t B_8132_r_move(int32_t AxisNo, double arg2, double MP_Start_vel, double MP_Max_vel, double arg5)
{
    REC(AxisNo, arg2, MP_Start_vel, MP_Max_vel, arg5);
    return move_by(F8132, AxisNo, arg2);
}

EXPORT int32_t B_8132_rs_move(int32_t AxisNo, double arg2, double MP_Start_vel, double MP_Max_vel, double arg5, double arg6)
{
    REC(AxisNo, arg2, MP_Start_vel, MP_Max_vel, arg5, arg6);
    return move_by(F8132, AxisNo, arg2);
}

EXPORT int32_t B_8132_s_move(int32_t AxisNo, double OM_Position1, double MP_Start_vel, double MP_Max_vel, double arg5, double arg6)
{
    REC(AxisNo, OM_Position1, MP_Start_vel, MP_Max_vel, arg5, arg6);
    return move_to(F8132, AxisNo, OM_Position1);
}

EXPORT int32_t B_8132_set_alm_logic(int32_t AxisNo, int32_t ALM_logic_320, int32_t ALM_mode_320)
{
    REC(AxisNo, ALM_logic_320, ALM_mode_320);
    return 0;
}

EXPORT int32_t B_8132_set_cnt_src(int32_t AxisNo, int32_t CNT_src_320)
{
    REC(AxisNo, CNT_src_320);
    return 0;
}

EXPORT int32_t B_8132_set_command(int32_t AxisNo, double arg2)
{
    REC(AxisNo, arg2);
    AX(F8132, AxisNo);
    A->cmd = arg2;
    return 0;
}

EXPORT int32_t B_8132_set_home_config(int32_t AxisNo, int32_t HOME_mode_320, int32_t ORG_logic_320, int32_t ORG_Latch_320, int32_t EZ_logic_320)
{
    REC(AxisNo, HOME_mode_320, ORG_logic_320, ORG_Latch_320, EZ_logic_320);
    return 0;
}

EXPORT int32_t B_8132_set_inp_logic(int32_t AxisNo, int32_t INP_logic_320, int32_t INP_Enable_320)
{
    REC(AxisNo, INP_logic_320, INP_Enable_320);
    return 0;
}

EXPORT int32_t B_8132_set_int_factor(int32_t AxisNo, int32_t INT_factor_320)
{
    REC(AxisNo, INT_factor_320);
    return 0;
}

EXPORT int32_t B_8132_set_manu_iptmode(int32_t AxisNo, int32_t MANU_iptmode_320, int32_t arg3)
{
    REC(AxisNo, MANU_iptmode_320, arg3);
    return 0;
}

EXPORT int32_t B_8132_set_move_ratio(int32_t AxisNo, double SCALING_factor_ratio_320)
{
    REC(AxisNo, SCALING_factor_ratio_320);
    return 0;
}

EXPORT int32_t B_8132_set_pls_iptmode(int32_t AxisNo, int32_t PLS_iptmode_320)
{
    REC(AxisNo, PLS_iptmode_320);
    return 0;
}

EXPORT int32_t B_8132_set_pls_outmode(int32_t AxisNo, int32_t PLS_outmode_320)
{
    REC(AxisNo, PLS_outmode_320);
    return 0;
}

EXPORT int32_t B_8132_set_position(int32_t AxisNo, double arg2)
{
    REC(AxisNo, arg2);
    AX(F8132, AxisNo);
    A->pos = arg2;
    return 0;
}

EXPORT int32_t B_8132_set_sd_logic(int32_t AxisNo, int32_t SD_logic_320, int32_t arg3, int32_t SD_Enable_320)
{
    REC(AxisNo, SD_logic_320, arg3, SD_Enable_320);
    return 0;
}

EXPORT int32_t B_8132_Set_SVON(int32_t AxisNo, int32_t arg2)
{
    REC(AxisNo, arg2);
    AX(F8132, AxisNo);
    A->servo = arg2;
    return 0;
}

EXPORT int32_t B_8132_start_a_move(int32_t AxisNo, double OM_Position1, double MP_Start_vel, double MP_Max_vel, double arg5)
{
    REC(AxisNo, OM_Position1, MP_Start_vel, MP_Max_vel, arg5);
    return move_to(F8132, AxisNo, OM_Position1);
}

EXPORT int32_t B_8132_start_r_move(int32_t AxisNo, double arg2, double MP_Start_vel, double MP_Max_vel, double arg5)
{
    REC(AxisNo, arg2, MP_Start_vel, MP_Max_vel, arg5);
    return move_by(F8132, AxisNo, arg2);
}

EXPORT int32_t B_8132_start_rs_move(int32_t AxisNo, double arg2, double MP_Start_vel, double MP_Max_vel, double arg5, double arg6)
{
    REC(AxisNo, arg2, MP_Start_vel, MP_Max_vel, arg5, arg6);
    return move_by(F8132, AxisNo, arg2);
}

EXPORT int32_t B_8132_start_s_move(int32_t AxisNo, double OM_Position1, double MP_Start_vel, double MP_Max_vel, double arg5, double arg6)
{
    REC(AxisNo, OM_Position1, MP_Start_vel, MP_Max_vel, arg5, arg6);
    return move_to(F8132, AxisNo, OM_Position1);
}

EXPORT int32_t B_8132_start_t_move(int32_t AxisNo, double arg2, double MP_Start_vel, double MP_Max_vel, double MP_Acceleration, double MP_Deceleration)
{
    REC(AxisNo, arg2, MP_Start_vel, MP_Max_vel, MP_Acceleration, MP_Deceleration);
    return move_by(F8132, AxisNo, arg2);
}

EXPORT int32_t B_8132_start_ta_move(int32_t AxisNo, double OM_Position1, double MP_Start_vel, double MP_Max_vel, double arg5, double arg6)
{
    REC(AxisNo, OM_Position1, MP_Start_vel, MP_Max_vel, arg5, arg6);
    return move_to(F8132, AxisNo, OM_Position1);
}

EXPORT int32_t B_8132_start_tas_move(int32_t AxisNo, double OM_Position1, double MP_Start_vel, double MP_Max_vel, double arg5, double arg6, double arg7, double arg8)
{
    REC(AxisNo, OM_Position1, MP_Start_vel, MP_Max_vel, arg5, arg6, arg7, arg8);
    return move_to(F8132, AxisNo, OM_Position1);
}

EXPORT int32_t B_8132_t_move(int32_t AxisNo, double arg2, double MP_Start_vel, double MP_Max_vel, double MP_Acceleration, double MP_Deceleration)
{
    REC(AxisNo, arg2, MP_Start_vel, MP_Max_vel, MP_Acceleration, MP_Deceleration);
    return move_by(F8132, AxisNo, arg2);
}

EXPORT int32_t B_8132_ta_move(int32_t AxisNo, double OM_Position1, double MP_Start_vel, double MP_Max_vel, double arg5, double arg6)
{
    REC(AxisNo, OM_Position1, MP_Start_vel, MP_Max_vel, arg5, arg6);
    return move_to(F8132, AxisNo, OM_Position1);
}

EXPORT int32_t B_8132_tas_move(int32_t AxisNo, double OM_Position1, double MP_Start_vel, double MP_Max_vel, double arg5, double arg6, double arg7, double arg8)
{
    REC(AxisNo, OM_Position1, MP_Start_vel, MP_Max_vel, arg5, arg6, arg7, arg8);
    return move_to(F8132, AxisNo, OM_Position1);
}

EXPORT int32_t B_8132_v_stop(int32_t AxisNo, double arg2)
{
    REC(AxisNo, arg2);
    return stop(F8132, AxisNo);
}

EXPORT int32_t B_8132_version_info(int32_t CardNo, int32_t *lhv, int32_t *lsv, int32_t *ldv)
{
    CD(F8132, CardNo);
    *lhv = card_version(F8132, CardNo, 0);
    *lsv = card_version(F8132, CardNo, 1);
    *ldv = card_version(F8132, CardNo, 2);
    return 0;
}

/* Called by the family-32 handlers (Operate32 continuous, pulser and home moves, fix / unfix
   speed). */
EXPORT int32_t B_8132_v_move(int32_t AxisNo, double str_vel, double max_vel, double Tacc)
{
    REC(AxisNo, str_vel, max_vel, Tacc);
    return vmove(F8132, AxisNo, max_vel);
}

EXPORT int32_t B_8132_home_move(int32_t AxisNo, double str_vel, double max_vel, double Tacc)
{
    REC(AxisNo, str_vel, max_vel, Tacc);
    return home(F8132, AxisNo);
}

EXPORT int32_t B_8132_manu_move(int32_t AxisNo, double max_vel)
{
    REC(AxisNo, max_vel);
    return vmove(F8132, AxisNo, 0);
}

EXPORT int32_t B_8132_fix_max_speed(int32_t AxisNo, double max_vel)
{
    REC(AxisNo, max_vel);
    return 0;
}

EXPORT int32_t B_8132_unfix_speed_range(int32_t AxisNo, int32_t arg2)
{
    REC(AxisNo, arg2);
    return 0;
}

EXPORT int32_t version_info(int32_t CardNo, int32_t *HardwareInfo, int64_t *SoftwareInfo, int64_t *DriverInfo)
{
    CD(F8134, CardNo);
    *HardwareInfo = card_version(F8134, CardNo, 0);
    *SoftwareInfo = card_version(F8134, CardNo, 1);
    *DriverInfo = card_version(F8134, CardNo, 2);
    return 0;
}

EXPORT int32_t W_8134_InitialA(int32_t *TotalCards)
{
    REC(*TotalCards);
    *TotalCards = cards_count(F8134);
    return 0;
}

EXPORT int32_t W_8134_Close(int32_t existCards)
{
    REC(existCards);
    return 0;
}

EXPORT int16_t _8134_set_security_key(int32_t card_id, int32_t old_secu_code, int32_t new_secu_code)
{
    REC(card_id, old_secu_code, new_secu_code);
    CD(F8134, card_id);
    if (C->secu != old_secu_code) return 1;
    C->secu = new_secu_code;
    return 0;
}

EXPORT int16_t _8134_check_security_key(int32_t card_id, int32_t secu_code)
{
    REC(card_id, secu_code);
    CD(F8134, card_id);
    return C->secu == secu_code ? 0 : 1;
}

EXPORT int16_t _8134_reset_security_key(int32_t card_id)
{
    REC(card_id);
    CD(F8134, card_id);
    C->secu = 0;
    return 0;
}

EXPORT int32_t W_8134_Set_SVON(int32_t axis, int32_t on_off)
{
    REC(axis, on_off);
    AX(F8134, axis);
    A->servo = on_off;
    return 0;
}

EXPORT void W_8134_Get_IRQ_Status(int32_t cardNo, int32_t *ch1)
{
    CDV(F8134, cardNo);
    *ch1 = 0;
}

EXPORT void W_8134_Get_IRQ_Channel(int32_t cardNo, int32_t *irq_no)
{
    CDV(F8134, cardNo);
    *irq_no = card_irq(F8134, cardNo);
}

EXPORT void W_8134_Get_Base_Addr(int32_t cardNo, int32_t *base_addr)
{
    CDV(F8134, cardNo);
    *base_addr = card_base(F8134, cardNo, 0);
}

EXPORT void W_8134_Set_INT_Control(int32_t cardNo, int32_t intFlag)
{
    REC(cardNo, intFlag);
}

EXPORT int32_t W_8134_Set_Config(const char *fileName)
{
    REC(fileName ? atof(fileName) : 0);
    return 0;
}

EXPORT int32_t start_a_move(int32_t axis, double pos, double str_vel, double max_vel, double accel)
{
    REC(axis, pos, str_vel, max_vel, accel);
    return move_to(F8134, axis, pos);
}

EXPORT int32_t a_move(int32_t axis, double pos, double str_vel, double max_vel, double accel)
{
    REC(axis, pos, str_vel, max_vel, accel);
    return move_to(F8134, axis, pos);
}

EXPORT int32_t start_r_move(int32_t axis, double distance, double str_vel, double max_vel, double accel)
{
    REC(axis, distance, str_vel, max_vel, accel);
    return move_by(F8134, axis, distance);
}

EXPORT int32_t r_move(int32_t axis, double distance, double str_vel, double max_vel, double accel)
{
    REC(axis, distance, str_vel, max_vel, accel);
    return move_by(F8134, axis, distance);
}

EXPORT int32_t start_t_move(int32_t axis, double distance, double str_vel, double max_vel, double accel, double decel)
{
    REC(axis, distance, str_vel, max_vel, accel, decel);
    return move_by(F8134, axis, distance);
}

EXPORT int32_t t_move(int32_t axis, double distance, double str_vel, double max_vel, double accel, double decel)
{
    REC(axis, distance, str_vel, max_vel, accel, decel);
    return move_by(F8134, axis, distance);
}

EXPORT int32_t wait_for_done(int32_t axis)
{
    REC(axis);
    return 0;
}

EXPORT int32_t set_move_ratio(int32_t axis, double ratio)
{
    REC(axis, ratio);
    return 0;
}

EXPORT int32_t get_position(int32_t axis, double *pos)
{
    AX(F8134, axis);
    *pos = A->pos;
    return 0;
}

EXPORT int32_t set_position(int32_t axis, double pos)
{
    REC(axis, pos);
    AX(F8134, axis);
    A->pos = pos;
    return 0;
}

EXPORT int32_t get_command(int32_t axis, double *pos)
{
    AX(F8134, axis);
    *pos = A->cmd;
    return 0;
}

EXPORT int32_t set_command(int32_t axis, double pos)
{
    REC(axis, pos);
    AX(F8134, axis);
    A->cmd = pos;
    return 0;
}

EXPORT int32_t v_move(int32_t axis, double str_vel, double max_vel, double accel)
{
    REC(axis, str_vel, max_vel, accel);
    return vmove(F8134, axis, max_vel);
}

EXPORT int32_t sv_move(int32_t axis, double str_vel, double max_vel, double Tlacc, double Tsacc)
{
    REC(axis, str_vel, max_vel, Tlacc, Tsacc);
    return vmove(F8134, axis, max_vel);
}

EXPORT int32_t v_stop(int32_t axis, double decel)
{
    REC(axis, decel);
    return stop(F8134, axis);
}

EXPORT int32_t get_io_status(int32_t axis, int32_t *io_sts)
{
    AX(F8134, axis);
    *io_sts = A->io;
    return 0;
}

EXPORT int32_t motion_done(int32_t axis)
{
    AX(F8134, axis);
    return A->moving ? 0 : 1;
}

EXPORT int32_t map_axes(int32_t n_axes, int32_t *map_array)
{
    REC(n_axes, *map_array);
    return 0;
}

EXPORT int32_t set_move_speed(double str_vel, double max_vel)
{
    REC(str_vel, max_vel);
    return 0;
}

EXPORT int32_t set_move_accel(double accel)
{
    REC(accel);
    return 0;
}

EXPORT int32_t set_arc_division(int32_t axis, double degrees)
{
    REC(axis, degrees);
    return 0;
}

EXPORT int32_t arc_optimization(int32_t optimize)
{
    REC(optimize);
    return 0;
}

EXPORT int32_t move_xy(int32_t cardNo, double x, double y)
{
    REC(cardNo, x, y);
    return line_to(F8134, cardNo, 0, x, y);
}

EXPORT int32_t move_zu(int32_t cardNo, double z, double u)
{
    REC(cardNo, z, u);
    return line_to(F8134, cardNo, 1, z, u);
}

EXPORT int32_t arc_xy(int32_t cardNo, double x_center, double y_center, double angle)
{
    REC(cardNo, x_center, y_center, angle);
    return arc_angle(F8134, cardNo, 0, x_center, y_center, angle);
}

EXPORT int32_t arc_zu(int32_t cardNo, double z_center, double u_center, double angle)
{
    REC(cardNo, z_center, u_center, angle);
    return arc_angle(F8134, cardNo, 1, z_center, u_center, angle);
}

EXPORT int32_t start_move_xy(int32_t cardNo, double x, double y)
{
    REC(cardNo, x, y);
    return line_to(F8134, cardNo, 0, x, y);
}

EXPORT int32_t start_move_zu(int32_t cardNo, double z, double u)
{
    REC(cardNo, z, u);
    return line_to(F8134, cardNo, 1, z, u);
}

EXPORT int32_t recover_xy(int32_t cardNo)
{
    REC(cardNo);
    return 0;
}

EXPORT int32_t recover_zu(int32_t cardNo)
{
    REC(cardNo);
    return 0;
}

EXPORT int32_t set_home_config(int32_t axis, int32_t home_mode, int32_t org_logic, int32_t org_latch, int32_t EZ_logic)
{
    REC(axis, home_mode, org_logic, org_latch, EZ_logic);
    return 0;
}

EXPORT int32_t home_move(int32_t axis, double str_vel, double max_vel, double accel)
{
    REC(axis, str_vel, max_vel, accel);
    return home(F8134, axis);
}

EXPORT int32_t set_manu_iptmode(int32_t axis, int32_t manu_iptmode, int32_t op_mode)
{
    REC(axis, manu_iptmode, op_mode);
    return 0;
}

EXPORT int32_t manu_move(int32_t axis, double max_vel)
{
    REC(axis, max_vel);
    return vmove(F8134, axis, 0);
}

EXPORT int32_t set_pls_outmode(int32_t axis, int32_t pls_outmode)
{
    REC(axis, pls_outmode);
    return 0;
}

EXPORT int32_t set_pls_iptmode(int32_t axis, int32_t pls_iptmode)
{
    REC(axis, pls_iptmode);
    return 0;
}

EXPORT int32_t set_cnt_src(int32_t axis, int32_t cnt_src)
{
    REC(axis, cnt_src);
    return 0;
}

EXPORT int32_t set_alm_logic(int32_t axis, int32_t alm_logic, int32_t alm_mode)
{
    REC(axis, alm_logic, alm_mode);
    return 0;
}

EXPORT int32_t set_inp_logic(int32_t axis, int32_t inp_logic, int32_t inp_enable)
{
    REC(axis, inp_logic, inp_enable);
    return 0;
}

EXPORT int32_t set_sd_logic(int32_t axis, int32_t sd_logic, int32_t sd_latch, int32_t sd_enable)
{
    REC(axis, sd_logic, sd_latch, sd_enable);
    return 0;
}

EXPORT int32_t set_int_factor(int32_t axis, int32_t int_factor)
{
    REC(axis, int_factor);
    return 0;
}

EXPORT int32_t get_int_status(int32_t axis, int32_t *int_status)
{
    AX(F8134, axis);
    *int_status = 0;
    return 0;
}

EXPORT int32_t W_8134_INT_Enable(int32_t card_number, int32_t *phEvent)
{
    REC(card_number, *phEvent);
    CD(F8134, card_number);
    *phEvent = 0x100 + card_number;
    return 0;
}

EXPORT int32_t W_8134_INT_Disable(int32_t card_number)
{
    REC(card_number);
    return 0;
}

EXPORT int32_t start_ta_move(int32_t axis, double pos, double str_vel, double max_vel, double Tacc, double Tdec)
{
    REC(axis, pos, str_vel, max_vel, Tacc, Tdec);
    return move_to(F8134, axis, pos);
}

EXPORT int32_t ta_move(int32_t axis, double pos, double str_vel, double max_vel, double Tacc, double Tdec)
{
    REC(axis, pos, str_vel, max_vel, Tacc, Tdec);
    return move_to(F8134, axis, pos);
}

EXPORT int32_t start_s_move(int32_t axis, double pos, double str_vel, double max_vel, double Tlacc, double Tsacc)
{
    REC(axis, pos, str_vel, max_vel, Tlacc, Tsacc);
    return move_to(F8134, axis, pos);
}

EXPORT int32_t s_move(int32_t axis, double pos, double str_vel, double max_vel, double Tlacc, double Tsacc)
{
    REC(axis, pos, str_vel, max_vel, Tlacc, Tsacc);
    return move_to(F8134, axis, pos);
}

EXPORT int32_t start_rs_move(int32_t axis, double distance, double str_vel, double max_vel, double Tlacc, double Tsacc)
{
    REC(axis, distance, str_vel, max_vel, Tlacc, Tsacc);
    return move_by(F8134, axis, distance);
}

EXPORT int32_t rs_move(int32_t axis, double distance, double str_vel, double max_vel, double Tlacc, double Tsacc)
{
    REC(axis, distance, str_vel, max_vel, Tlacc, Tsacc);
    return move_by(F8134, axis, distance);
}

EXPORT int32_t start_tas_move(int32_t axis, double pos, double str_vel, double max_vel, double Tlacc, double Tsacc, double Tldec, double Tsdec)
{
    REC(axis, pos, str_vel, max_vel, Tlacc, Tsacc, Tldec, Tsdec);
    return move_to(F8134, axis, pos);
}

EXPORT int32_t tas_move(int32_t axis, double pos, double str_vel, double max_vel, double Tlacc, double Tsacc, double Tldec, double Tsdec)
{
    REC(axis, pos, str_vel, max_vel, Tlacc, Tsacc, Tldec, Tsdec);
    return move_to(F8134, axis, pos);
}

EXPORT int32_t start_move_all(int32_t length, int32_t *map_array, double *pos, double *str_vel, double *max_vel, double *Tacc)
{
    REC(length, *map_array, *pos, *str_vel, *max_vel, *Tacc);
    return move_list(F8134, length, map_array, pos);
}

EXPORT int32_t move_all(int32_t length, int32_t *map_array, double *pos, double *str_vel, double *max_vel, double *Tacc)
{
    REC(length, *map_array, *pos, *str_vel, *max_vel, *Tacc);
    return move_list(F8134, length, map_array, pos);
}

EXPORT int32_t wait_for_all(int32_t length, int32_t *map_array)
{
    REC(length, *map_array);
    return 0;
}

EXPORT int32_t v_change(int32_t axis, double max_vel, double accel)
{
    REC(axis, max_vel, accel);
    return vchange(F8134, axis, max_vel);
}

EXPORT int32_t fix_max_speed(int32_t axis, double max_vel)
{
    REC(axis, max_vel);
    return 0;
}

EXPORT int32_t unfix_max_speed(int32_t axis)
{
    REC(axis);
    return 0;
}

EXPORT int32_t set_move_mode(int32_t mode)
{
    REC(mode);
    return 0;
}

EXPORT int32_t set_move_pos(double pos)
{
    REC(pos);
    return 0;
}

EXPORT int32_t set_move_saccel(double Tlacc, double Tsacc)
{
    REC(Tlacc, Tsacc);
    return 0;
}

EXPORT int32_t start_motion(void)
{
    REC0();
    return 0;
}

EXPORT int32_t special_home_move(int32_t axis, double str_vel, double max_vel, double sliding_vel, double accel)
{
    REC(axis, str_vel, max_vel, sliding_vel, accel);
    return home(F8134, axis);
}

EXPORT int32_t start_sa_move_xy(int32_t cardNo, double PosX, double PosY, double StrVel, double MaxVel, double Tacc, double Tdec)
{
    REC(cardNo, PosX, PosY, StrVel, MaxVel, Tacc, Tdec);
    return line_to(F8134, cardNo, 0, PosX, PosY);
}

EXPORT int32_t start_ta_move_xy(int32_t cardNo, double PosX, double PosY, double StrVel, double MaxVel, double Tacc, double Tdec)
{
    REC(cardNo, PosX, PosY, StrVel, MaxVel, Tacc, Tdec);
    return line_to(F8134, cardNo, 0, PosX, PosY);
}

EXPORT int32_t start_sr_move_xy(int32_t cardNo, double DistX, double DistY, double StrVel, double MaxVel, double Tacc, double Tdec)
{
    REC(cardNo, DistX, DistY, StrVel, MaxVel, Tacc, Tdec);
    return line_by(F8134, cardNo, 0, DistX, DistY);
}

EXPORT int32_t start_tr_move_xy(int32_t cardNo, double DistX, double DistY, double StrVel, double MaxVel, double Tacc, double Tdec)
{
    REC(cardNo, DistX, DistY, StrVel, MaxVel, Tacc, Tdec);
    return line_by(F8134, cardNo, 0, DistX, DistY);
}

EXPORT int32_t start_sa_move_zu(int32_t cardNo, double PosX, double PosY, double StrVel, double MaxVel, double Tacc, double Tdec)
{
    REC(cardNo, PosX, PosY, StrVel, MaxVel, Tacc, Tdec);
    return line_to(F8134, cardNo, 1, PosX, PosY);
}

EXPORT int32_t start_ta_move_zu(int32_t cardNo, double PosX, double PosY, double StrVel, double MaxVel, double Tacc, double Tdec)
{
    REC(cardNo, PosX, PosY, StrVel, MaxVel, Tacc, Tdec);
    return line_to(F8134, cardNo, 1, PosX, PosY);
}

EXPORT int32_t start_sr_move_zu(int32_t cardNo, double DistX, double DistY, double StrVel, double MaxVel, double Tacc, double Tdec)
{
    REC(cardNo, DistX, DistY, StrVel, MaxVel, Tacc, Tdec);
    return line_by(F8134, cardNo, 1, DistX, DistY);
}

EXPORT int32_t start_tr_move_zu(int32_t cardNo, double DistX, double DistY, double StrVel, double MaxVel, double Tacc, double Tdec)
{
    REC(cardNo, DistX, DistY, StrVel, MaxVel, Tacc, Tdec);
    return line_by(F8134, cardNo, 1, DistX, DistY);
}

EXPORT int32_t start_sa_move_all(int32_t length, int32_t *map_array, double *pos, double *str_vel, double *max_vel, double *Tlacc, double *Tsacc)
{
    REC(length, *map_array, *pos, *str_vel, *max_vel, *Tlacc, *Tsacc);
    return move_list(F8134, length, map_array, pos);
}

EXPORT int32_t get_current_speed(int32_t axis, double *Speed)
{
    AX(F8134, axis);
    *Speed = A->speed;
    return 0;
}

EXPORT int32_t link_axis_interrupt(int32_t AxisNo, int64_t lpCallBackProc)
{
    REC(AxisNo, lpCallBackProc);
    return 0;
}

EXPORT int32_t B_8144_close(void)
{
    REC0();
    return 0;
}

EXPORT int32_t B_8144_emg_stop(int32_t AxisNo)
{
    REC(AxisNo);
    return stop(F8144, AxisNo);
}

EXPORT int32_t B_8144_enable_org_stop(int32_t AxisNo, int32_t org_enable)
{
    REC(AxisNo, org_enable);
    return 0;
}

EXPORT int32_t B_8144_enable_sd_signal(int32_t AxisNo, int32_t sd_enable)
{
    REC(AxisNo, sd_enable);
    return 0;
}

EXPORT int32_t B_8144_get_command(int32_t AxisNo, int32_t *Cmd)
{
    AX(F8144, AxisNo);
    *Cmd = (int32_t)lround(A->cmd);
    return 0;
}

EXPORT int32_t B_8144_get_gpio_input(int32_t CardNo, int32_t *di_data)
{
    CD(F8144, CardNo);
    *di_data = C->gpio_in;
    return 0;
}

EXPORT int32_t B_8144_get_mio_status(int32_t AxisNo, int32_t *mio)
{
    AX(F8144, AxisNo);
    *mio = A->io;
    return 0;
}

EXPORT int32_t B_8144_get_remaining_pulse(int32_t AxisNo, double *remainpulse)
{
    AX(F8144, AxisNo);
    *remainpulse = A->remain;
    return 0;
}

EXPORT int32_t B_8144_get_version(int32_t CardNo, int32_t *lhv, int32_t *lsv3, int32_t *ldv, int32_t *lsv)
{
    CD(F8144, CardNo);
    *lhv = card_version(F8144, CardNo, 0);
    *lsv3 = card_version(F8144, CardNo, 1);
    *ldv = card_version(F8144, CardNo, 2);
    *lsv = card_version(F8144, CardNo, 3);
    return 0;
}

EXPORT int32_t B_8144_initial(int32_t *CardIdInBit, int32_t arg2)
{
    REC(*CardIdInBit, arg2);
    *CardIdInBit = cards_mask(F8144);
    return 0;
}

EXPORT int32_t B_8144_motion_done(int32_t AxisNo, int32_t *mdd)
{
    AX(F8144, AxisNo);
    *mdd = A->moving ? 12 : 0;
    return 0;
}

EXPORT int32_t B_8144_motion_status(int32_t AxisNo, int32_t *mds)
{
    AX(F8144, AxisNo);
    *mds = A->moving;
    return 0;
}

EXPORT int32_t B_8144_set_gpio_interrupt_factor(int32_t CardNo, int32_t di_int_factor)
{
    REC(CardNo, di_int_factor);
    return 0;
}

EXPORT int32_t B_8144_set_limit_logic(int32_t AxisNo, int32_t LIMIT_Logic)
{
    REC(AxisNo, LIMIT_Logic);
    return 0;
}

EXPORT int32_t B_8144_set_mio_sensitivity(int32_t AxisNo, int32_t io_sensitivity)
{
    REC(AxisNo, io_sensitivity);
    return 0;
}

EXPORT int32_t B_8144_set_motion_interrupt_factor(int32_t AxisNo, int32_t int_factor)
{
    REC(AxisNo, int_factor);
    return 0;
}

EXPORT int32_t B_8144_set_pls_outmode(int32_t AxisNo, int32_t PLS_output_logic)
{
    REC(AxisNo, PLS_output_logic);
    return 0;
}

EXPORT int32_t B_8144_set_pls_outmode2(int32_t AxisNo, int32_t PLS_outmode, int32_t PLS_output_logic)
{
    REC(AxisNo, PLS_outmode, PLS_output_logic);
    return 0;
}

EXPORT int32_t B_8144_set_remaining_pulse(int32_t AxisNo, int32_t arg2)
{
    REC(AxisNo, arg2);
    AX(F8144, AxisNo);
    A->remain = arg2;
    return 0;
}

EXPORT int32_t B_8144_start_sr_move(int32_t AxisNo, double Single_axis_move_position_rel, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc)
{
    REC(AxisNo, Single_axis_move_position_rel, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc);
    return move_by(F8144, AxisNo, Single_axis_move_position_rel);
}

EXPORT int32_t B_8144_start_tr_move(int32_t AxisNo, double Single_axis_move_position_rel, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc)
{
    REC(AxisNo, Single_axis_move_position_rel, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc);
    return move_by(F8144, AxisNo, Single_axis_move_position_rel);
}

EXPORT int32_t B_8144_sv_move(int32_t AxisNo, double Single_axis_move_speed_min, double arg3, double Single_axis_move_time_acc)
{
    REC(AxisNo, Single_axis_move_speed_min, arg3, Single_axis_move_time_acc);
    return vmove(F8144, AxisNo, arg3);
}

EXPORT int32_t B_8144_tv_move(int32_t AxisNo, double Single_axis_move_speed_min, double arg3, double Single_axis_move_time_acc)
{
    REC(AxisNo, Single_axis_move_speed_min, arg3, Single_axis_move_time_acc);
    return vmove(F8144, AxisNo, arg3);
}

/* Called by the family-44 handlers (Operate44 Set Command and DO output). */
EXPORT int32_t B_8144_set_command(int32_t AxisNo, int32_t Cmd)
{
    REC(AxisNo, Cmd);
    AX(F8144, AxisNo);
    A->cmd = Cmd;
    return 0;
}

EXPORT int32_t B_8144_set_gpio_output(int32_t CardNo, int32_t Do_Data)
{
    REC(CardNo, Do_Data);
    CD(F8144, CardNo);
    C->gpio_out = Do_Data;
    return 0;
}

EXPORT int32_t B_8154_close(void)
{
    REC0();
    return 0;
}

EXPORT int32_t B_8154_db52_build_ecam_table(int32_t arg1, int32_t *dbMaster, int32_t *dbSlave, int32_t arg4)
{
    REC(arg1, dbMaster[0], dbSlave[0], arg4);
    return 0;
}

EXPORT int32_t B_8154_db52_close(int32_t CardNo)
{
    REC(CardNo);
    return 0;
}

EXPORT int32_t B_8154_db52_emg_stop(int32_t CardNo)
{
    REC(CardNo);
    CD(F8154, CardNo);
    C->db_speed = 0;
    C->db_moving = 0;
    return 0;
}

EXPORT int32_t B_8154_db52_get_command(int32_t CardNo, int32_t *Cmd)
{
    CD(F8154, CardNo);
    *Cmd = (int32_t)lround(C->db_cmd);
    return 0;
}

EXPORT int32_t B_8154_db52_get_io_status(int32_t CardNo, int32_t *IoSts)
{
    CD(F8154, CardNo);
    *IoSts = C->db_io;
    return 0;
}

EXPORT int32_t B_8154_db52_get_master_position(int32_t CardNo, int32_t *posi)
{
    CD(F8154, CardNo);
    *posi = (int32_t)lround(C->db_master);
    return 0;
}

EXPORT int32_t B_8154_db52_get_slave_position(int32_t CardNo, int32_t *posi)
{
    CD(F8154, CardNo);
    *posi = (int32_t)lround(C->db_slave);
    return 0;
}

EXPORT int32_t B_8154_db52_initial(int32_t CardNo)
{
    REC(CardNo);
    return 0;
}

EXPORT int32_t B_8154_db52_int_control(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8154_db52_set_ALM_logic(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8154_db52_set_command(int32_t CardNo, int32_t Cmd)
{
    REC(CardNo, Cmd);
    CD(F8154, CardNo);
    C->db_cmd = Cmd;
    return 0;
}

EXPORT int32_t B_8154_db52_set_comparator_data(int32_t CardNo, int32_t AxisNo, int32_t arg3, int32_t arg4)
{
    REC(CardNo, AxisNo, arg3, arg4);
    return 0;
}

EXPORT int32_t B_8154_db52_set_comparator_do(int32_t CardNo, int32_t AxisNo, int32_t arg3)
{
    REC(CardNo, AxisNo, arg3);
    return 0;
}

EXPORT int32_t B_8154_db52_set_comparator_mode(int32_t CardNo, int32_t AxisNo, int32_t arg3, int32_t arg4)
{
    REC(CardNo, AxisNo, arg3, arg4);
    return 0;
}

EXPORT int32_t B_8154_db52_set_ecam_int_factor(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8154_db52_set_ELL_logic(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8154_db52_set_EMG_logic(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8154_db52_set_erc(int32_t CardNo, int32_t DB8152_ERC_On)
{
    REC(CardNo, DB8152_ERC_On);
    return 0;
}

EXPORT int32_t B_8154_db52_set_ERC_logic(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8154_db52_set_EZ_logic(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8154_db52_set_INP_logic(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8154_db52_set_master_pls_iptmode(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8154_db52_set_master_position(int32_t CardNo, int32_t posi)
{
    REC(CardNo, posi);
    CD(F8154, CardNo);
    C->db_master = posi;
    return 0;
}

EXPORT int32_t B_8154_db52_set_ORG_logic(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8154_db52_set_slave_pls_iptmode(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8154_db52_set_slave_pls_outmode(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8154_db52_set_slave_position(int32_t CardNo, int32_t posi)
{
    REC(CardNo, posi);
    CD(F8154, CardNo);
    C->db_slave = posi;
    return 0;
}

EXPORT int32_t B_8154_db52_set_start_position(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8154_db52_slave_home_move(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    CD(F8154, CardNo);
    C->db_slave = 0;
    C->db_cmd = 0;
    C->db_speed = 0;
    C->db_moving = 0;
    return 0;
}

EXPORT int32_t B_8154_db52_slave_r_move(int32_t CardNo, int32_t arg2, int32_t arg3)
{
    REC(CardNo, arg2, arg3);
    CD(F8154, CardNo);
    C->db_slave += arg2;
    C->db_cmd += arg2;
    C->db_speed = 0;
    C->db_moving = 0;
    return 0;
}

EXPORT int32_t B_8154_db52_slave_stop(int32_t CardNo)
{
    REC(CardNo);
    CD(F8154, CardNo);
    C->db_speed = 0;
    C->db_moving = 0;
    return 0;
}

EXPORT int32_t B_8154_db52_slave_v_move(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    CD(F8154, CardNo);
    C->db_speed = arg2;
    C->db_moving = 1;
    return 0;
}

EXPORT int32_t B_8154_db52_start_ecam(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8154_db52_stop_ecam(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8154_emg_stop(int32_t AxisNo)
{
    REC(AxisNo);
    return stop(F8154, AxisNo);
}

EXPORT int32_t B_8154_enable_sd(int32_t AxisNo, int32_t sd_enable)
{
    REC(AxisNo, sd_enable);
    return 0;
}

EXPORT int32_t B_8154_enable_soft_limit(int32_t AxisNo, int32_t Soft_Limit_mode)
{
    REC(AxisNo, Soft_Limit_mode);
    return 0;
}

EXPORT int32_t B_8154_get_command(int32_t AxisNo, double *Cmd)
{
    AX(F8154, AxisNo);
    *Cmd = A->cmd;
    return 0;
}

EXPORT int32_t B_8154_get_current_speed(int32_t AxisNo, double *Speed)
{
    AX(F8154, AxisNo);
    *Speed = A->speed;
    return 0;
}

EXPORT int32_t B_8154_get_gpio_input(int32_t CardNo, int32_t *DI_Data)
{
    CD(F8154, CardNo);
    *DI_Data = C->gpio_in;
    return 0;
}

EXPORT int32_t B_8154_get_io_status(int32_t AxisNo, int32_t *IoSts)
{
    AX(F8154, AxisNo);
    *IoSts = A->io;
    return 0;
}

EXPORT int32_t B_8154_get_position(int32_t AxisNo, double *Pos)
{
    AX(F8154, AxisNo);
    *Pos = A->pos;
    return 0;
}

EXPORT int32_t B_8154_get_target_pos(int32_t AxisNo, double *TargetPos)
{
    AX(F8154, AxisNo);
    *TargetPos = A->target;
    return 0;
}

EXPORT int32_t B_8154_get_version(int32_t CardNo, int32_t *dll_ver, int32_t *DRIVER_Ver, int32_t *Dll_Ver_CHECK)
{
    CD(F8154, CardNo);
    *dll_ver = card_version(F8154, CardNo, 0);
    *DRIVER_Ver = card_version(F8154, CardNo, 1);
    *Dll_Ver_CHECK = card_version(F8154, CardNo, 2);
    return 0;
}

EXPORT int32_t B_8154_home_move(int32_t arg1, double arg2, double arg3, double Two_axis_circular_move_time_acc)
{
    REC(arg1, arg2, arg3, Two_axis_circular_move_time_acc);
    return home(F8154, arg1);
}

EXPORT int32_t B_8154_initial(int32_t *CardIdInBit, int32_t arg2)
{
    REC(*CardIdInBit, arg2);
    *CardIdInBit = cards_mask(F8154);
    return 0;
}

EXPORT int32_t B_8154_int_control(int32_t AxisNo, int32_t INT_enable)
{
    REC(AxisNo, INT_enable);
    return 0;
}

EXPORT int32_t B_8154_motion_done(int32_t AxisNo)
{
    AX(F8154, AxisNo);
    return A->moving ? 12 : 0;
}

EXPORT int32_t B_8154_sd_stop(int32_t AxisNo, double Single_axis_move_time_dec)
{
    REC(AxisNo, Single_axis_move_time_dec);
    return stop(F8154, AxisNo);
}

EXPORT int32_t B_8154_set_alm(int32_t AxisNo, int32_t alm_logic, int32_t alm_mode)
{
    REC(AxisNo, alm_logic, alm_mode);
    return 0;
}

EXPORT int32_t B_8154_set_command(int32_t AxisNo, double arg2)
{
    REC(AxisNo, arg2);
    AX(F8154, AxisNo);
    A->cmd = arg2;
    return 0;
}

EXPORT int32_t B_8154_set_erc(int32_t AxisNo, int32_t erc_logic, int32_t ERC_Pulse_Width, int32_t erc_mode)
{
    REC(AxisNo, erc_logic, ERC_Pulse_Width, erc_mode);
    return 0;
}

EXPORT int32_t B_8154_set_fa_speed(int32_t AxisNo, double FA_Speed)
{
    REC(AxisNo, FA_Speed);
    return 0;
}

EXPORT int32_t B_8154_set_feedback_src(int32_t AxisNo, int32_t Feedback_Src)
{
    REC(AxisNo, Feedback_Src);
    return 0;
}

EXPORT int32_t B_8154_set_gpio_input_function(int32_t CardNo, int32_t AxisNo, int32_t PIN23, int32_t gpio_logic)
{
    REC(CardNo, AxisNo, PIN23, gpio_logic);
    return 0;
}

EXPORT int32_t B_8154_set_home_config(int32_t AxisNo, int32_t Home_mode, int32_t org_logic, int32_t ez_logic, int32_t ez_count, int32_t ERC_Out)
{
    REC(AxisNo, Home_mode, org_logic, ez_logic, ez_count, ERC_Out);
    return 0;
}

EXPORT int32_t B_8154_set_inp(int32_t AxisNo, int32_t inp_enable, int32_t inp_logic)
{
    REC(AxisNo, inp_enable, inp_logic);
    return 0;
}

EXPORT int32_t B_8154_set_latch_source(int32_t AxisNo, int32_t ltc_src)
{
    REC(AxisNo, ltc_src);
    return 0;
}

EXPORT int32_t B_8154_set_limit_logic(int32_t AxisNo, int32_t LIMIT_Logic)
{
    REC(AxisNo, LIMIT_Logic);
    return 0;
}

EXPORT int32_t B_8154_set_limit_mode(int32_t AxisNo, int32_t Limit_mode)
{
    REC(AxisNo, Limit_mode);
    return 0;
}

EXPORT int32_t B_8154_set_ltc_logic(int32_t AxisNo, int32_t ltc_logic)
{
    REC(AxisNo, ltc_logic);
    return 0;
}

EXPORT int32_t B_8154_set_motion_int_factor(int32_t AxisNo, int32_t int_factor)
{
    REC(AxisNo, int_factor);
    return 0;
}

EXPORT int32_t B_8154_set_move_ratio(int32_t AxisNo, double move_ratio)
{
    REC(AxisNo, move_ratio);
    return 0;
}

EXPORT int32_t B_8154_set_pcs_logic(int32_t AxisNo, int32_t pcs_logic)
{
    REC(AxisNo, pcs_logic);
    return 0;
}

EXPORT int32_t B_8154_set_pls_iptmode(int32_t AxisNo, int32_t PLS_Iptmode, int32_t PLS_logic)
{
    REC(AxisNo, PLS_Iptmode, PLS_logic);
    return 0;
}

EXPORT int32_t B_8154_set_pls_outmode(int32_t AxisNo, int32_t PLS_outmode)
{
    REC(AxisNo, PLS_outmode);
    return 0;
}

EXPORT int32_t B_8154_set_position(int32_t AxisNo, double arg2)
{
    REC(AxisNo, arg2);
    AX(F8154, AxisNo);
    A->pos = arg2;
    return 0;
}

EXPORT int32_t B_8154_set_pulser_iptmode(int32_t AxisNo, int32_t arg2, int32_t arg3)
{
    REC(AxisNo, arg2, arg3);
    return 0;
}

EXPORT int32_t B_8154_set_sd(int32_t AxisNo, int32_t sd_logic, int32_t sd_latch, int32_t sd_mode)
{
    REC(AxisNo, sd_logic, sd_latch, sd_mode);
    return 0;
}

EXPORT int32_t B_8154_set_servo(int32_t AxisNo, int32_t SVON_logic)
{
    REC(AxisNo, SVON_logic);
    AX(F8154, AxisNo);
    A->servo = SVON_logic;
    return 0;
}

EXPORT int32_t B_8154_set_soft_limit(int32_t AxisNo, double PLUS_Limit, double NEG_Limit)
{
    REC(AxisNo, PLUS_Limit, NEG_Limit);
    return 0;
}

EXPORT int32_t B_8154_start_sa_arc_xy(int32_t CardNo, double Two_axis_circular_move_center_pos1, double Two_axis_circular_move_center_pos2, double Two_axis_circular_move_end_pos1, double Two_axis_circular_move_end_pos2, int32_t srtDIR, double Two_axis_circular_move_speed_min, double Two_axis_circular_move_speed_max, double arg9, double Two_axis_circular_move_time_dec, double Two_axis_circular_move_s_vsacc, double Two_axis_circular_move_s_vsdec)
{
    REC(CardNo, Two_axis_circular_move_center_pos1, Two_axis_circular_move_center_pos2, Two_axis_circular_move_end_pos1, Two_axis_circular_move_end_pos2, srtDIR, Two_axis_circular_move_speed_min, Two_axis_circular_move_speed_max, arg9, Two_axis_circular_move_time_dec, Two_axis_circular_move_s_vsacc, Two_axis_circular_move_s_vsdec);
    return line_to(F8154, CardNo, 0, Two_axis_circular_move_end_pos1, Two_axis_circular_move_end_pos2);
}

EXPORT int32_t B_8154_start_sa_move(int32_t AxisNo, double Single_axis_move_position_abs1, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec, double Single_axis_move_s_vsacc, double Single_axis_move_s_vsdec)
{
    REC(AxisNo, Single_axis_move_position_abs1, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec, Single_axis_move_s_vsacc, Single_axis_move_s_vsdec);
    return move_to(F8154, AxisNo, Single_axis_move_position_abs1);
}

EXPORT int32_t B_8154_start_sa_move_xy(int32_t CardNo, double Two_axis_circular_move_end_pos1, double Two_axis_circular_move_end_pos2, double Two_axis_circular_move_speed_min, double Two_axis_circular_move_speed_max, double Two_axis_circular_move_time_acc, double Two_axis_circular_move_time_dec, double Two_axis_circular_move_s_vsacc, double Two_axis_circular_move_s_vsdec)
{
    REC(CardNo, Two_axis_circular_move_end_pos1, Two_axis_circular_move_end_pos2, Two_axis_circular_move_speed_min, Two_axis_circular_move_speed_max, Two_axis_circular_move_time_acc, Two_axis_circular_move_time_dec, Two_axis_circular_move_s_vsacc, Two_axis_circular_move_s_vsdec);
    return line_to(F8154, CardNo, 0, Two_axis_circular_move_end_pos1, Two_axis_circular_move_end_pos2);
}

EXPORT int32_t B_8154_start_sr_arc_xy(int32_t CardNo, double Two_axis_circular_move_center_pos1, double Two_axis_circular_move_center_pos2, double Two_axis_circular_move_end_pos1, double Two_axis_circular_move_end_pos2, int32_t srtDIR, double Two_axis_circular_move_speed_min, double Two_axis_circular_move_speed_max, double arg9, double Two_axis_circular_move_time_dec, double Two_axis_circular_move_s_vsacc, double Two_axis_circular_move_s_vsdec)
{
    REC(CardNo, Two_axis_circular_move_center_pos1, Two_axis_circular_move_center_pos2, Two_axis_circular_move_end_pos1, Two_axis_circular_move_end_pos2, srtDIR, Two_axis_circular_move_speed_min, Two_axis_circular_move_speed_max, arg9, Two_axis_circular_move_time_dec, Two_axis_circular_move_s_vsacc, Two_axis_circular_move_s_vsdec);
    return line_by(F8154, CardNo, 0, Two_axis_circular_move_end_pos1, Two_axis_circular_move_end_pos2);
}

EXPORT int32_t B_8154_start_sr_move(int32_t AxisNo, double Single_axis_move_position_rel, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec, double Single_axis_move_s_vsacc, double Single_axis_move_s_vsdec)
{
    REC(AxisNo, Single_axis_move_position_rel, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec, Single_axis_move_s_vsacc, Single_axis_move_s_vsdec);
    return move_by(F8154, AxisNo, Single_axis_move_position_rel);
}

EXPORT int32_t B_8154_start_sr_move_xy(int32_t CardNo, double Two_axis_circular_move_end_pos1, double Two_axis_circular_move_end_pos2, double Two_axis_circular_move_speed_min, double Two_axis_circular_move_speed_max, double Two_axis_circular_move_time_acc, double Two_axis_circular_move_time_dec, double Two_axis_circular_move_s_vsacc, double Two_axis_circular_move_s_vsdec)
{
    REC(CardNo, Two_axis_circular_move_end_pos1, Two_axis_circular_move_end_pos2, Two_axis_circular_move_speed_min, Two_axis_circular_move_speed_max, Two_axis_circular_move_time_acc, Two_axis_circular_move_time_dec, Two_axis_circular_move_s_vsacc, Two_axis_circular_move_s_vsdec);
    return line_by(F8154, CardNo, 0, Two_axis_circular_move_end_pos1, Two_axis_circular_move_end_pos2);
}

EXPORT int32_t B_8154_start_ta_arc_xy(int32_t CardNo, double Two_axis_circular_move_center_pos1, double Two_axis_circular_move_center_pos2, double Two_axis_circular_move_end_pos1, double Two_axis_circular_move_end_pos2, int32_t srtDIR, double Two_axis_circular_move_speed_min, double Two_axis_circular_move_speed_max, double Two_axis_circular_move_time_acc, double Two_axis_circular_move_time_dec)
{
    REC(CardNo, Two_axis_circular_move_center_pos1, Two_axis_circular_move_center_pos2, Two_axis_circular_move_end_pos1, Two_axis_circular_move_end_pos2, srtDIR, Two_axis_circular_move_speed_min, Two_axis_circular_move_speed_max, Two_axis_circular_move_time_acc, Two_axis_circular_move_time_dec);
    return line_to(F8154, CardNo, 0, Two_axis_circular_move_end_pos1, Two_axis_circular_move_end_pos2);
}

EXPORT int32_t B_8154_start_ta_move(int32_t AxisNo, double Single_axis_move_position_abs1, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec)
{
    REC(AxisNo, Single_axis_move_position_abs1, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec);
    return move_to(F8154, AxisNo, Single_axis_move_position_abs1);
}

EXPORT int32_t B_8154_start_ta_move_xy(int32_t CardNo, double Two_axis_circular_move_end_pos1, double Two_axis_circular_move_end_pos2, double Two_axis_circular_move_speed_min, double Two_axis_circular_move_speed_max, double Two_axis_circular_move_time_acc, double Two_axis_circular_move_time_dec)
{
    REC(CardNo, Two_axis_circular_move_end_pos1, Two_axis_circular_move_end_pos2, Two_axis_circular_move_speed_min, Two_axis_circular_move_speed_max, Two_axis_circular_move_time_acc, Two_axis_circular_move_time_dec);
    return line_to(F8154, CardNo, 0, Two_axis_circular_move_end_pos1, Two_axis_circular_move_end_pos2);
}

EXPORT int32_t B_8154_start_tr_arc_xy(int32_t CardNo, double Two_axis_circular_move_center_pos1, double Two_axis_circular_move_center_pos2, double Two_axis_circular_move_end_pos1, double Two_axis_circular_move_end_pos2, int32_t srtDIR, double Two_axis_circular_move_speed_min, double Two_axis_circular_move_speed_max, double Two_axis_circular_move_time_acc, double Two_axis_circular_move_time_dec)
{
    REC(CardNo, Two_axis_circular_move_center_pos1, Two_axis_circular_move_center_pos2, Two_axis_circular_move_end_pos1, Two_axis_circular_move_end_pos2, srtDIR, Two_axis_circular_move_speed_min, Two_axis_circular_move_speed_max, Two_axis_circular_move_time_acc, Two_axis_circular_move_time_dec);
    return line_by(F8154, CardNo, 0, Two_axis_circular_move_end_pos1, Two_axis_circular_move_end_pos2);
}

EXPORT int32_t B_8154_start_tr_move(int32_t AxisNo, double StepSize, double Jog_speed, double Jog_ori_speed, double Jog_acc, double Jog_acc6)
{
    REC(AxisNo, StepSize, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc6);
    return move_by(F8154, AxisNo, StepSize);
}

EXPORT int32_t B_8154_start_tr_move_xy(int32_t CardNo, double StepSize, double StepSize3, double Jog_speed, double Jog_ori_speed, double Jog_acc, double Jog_acc7)
{
    REC(CardNo, StepSize, StepSize3, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc7);
    return line_by(F8154, CardNo, 0, StepSize, StepSize3);
}

EXPORT int32_t B_8154_sv_move(int32_t AxisNo, double Jog_speed, double Jog_ori_speed, double Jog_acc, double Jog_acc5)
{
    REC(AxisNo, Jog_speed, Jog_ori_speed, Jog_acc, Jog_acc5);
    return vmove(F8154, AxisNo, Jog_ori_speed);
}

/* Called by the family-54 handlers (Operate54 continuous T-curve, home search and pulser moves;
   Config54 soft limit off). */
EXPORT int32_t B_8154_tv_move(int32_t AxisNo, double StrVel, double MaxVel, double Tacc)
{
    REC(AxisNo, StrVel, MaxVel, Tacc);
    return vmove(F8154, AxisNo, MaxVel);
}

EXPORT int32_t B_8154_home_search(int32_t AxisNo, double StrVel, double MaxVel, double Tacc, double ORGOffset)
{
    REC(AxisNo, StrVel, MaxVel, Tacc, ORGOffset);
    return home(F8154, AxisNo);
}

EXPORT int32_t B_8154_pulser_vmove(int32_t AxisNo, double SpeedLimit)
{
    REC(AxisNo, SpeedLimit);
    return vmove(F8154, AxisNo, 0);
}

EXPORT int32_t B_8154_disable_soft_limit(int32_t AxisNo)
{
    REC(AxisNo);
    return 0;
}

EXPORT int32_t B_8158_close(void)
{
    REC0();
    return 0;
}

EXPORT int32_t B_8158_db52_build_ecam_table(int32_t arg1, int32_t *TableMaster, int32_t *TableSlave, int32_t arg4)
{
    REC(arg1, TableMaster[0], TableSlave[0], arg4);
    return 0;
}

EXPORT int32_t B_8158_db52_close(int32_t CardNo)
{
    REC(CardNo);
    return 0;
}

EXPORT int32_t B_8158_db52_emg_stop(int32_t CardNo)
{
    REC(CardNo);
    CD(F8158, CardNo);
    C->db_speed = 0;
    C->db_moving = 0;
    return 0;
}

EXPORT int32_t B_8158_db52_get_command(int32_t CardNo, int32_t *Cmd)
{
    CD(F8158, CardNo);
    *Cmd = (int32_t)lround(C->db_cmd);
    return 0;
}

EXPORT int32_t B_8158_db52_get_io_status(int32_t CardNo, int32_t *IoSts)
{
    CD(F8158, CardNo);
    *IoSts = C->db_io;
    return 0;
}

EXPORT int32_t B_8158_db52_get_master_position(int32_t CardNo, int32_t *retMasterPosition)
{
    CD(F8158, CardNo);
    *retMasterPosition = (int32_t)lround(C->db_master);
    return 0;
}

EXPORT int32_t B_8158_db52_get_slave_position(int32_t CardNo, int32_t *retPosition)
{
    CD(F8158, CardNo);
    *retPosition = (int32_t)lround(C->db_slave);
    return 0;
}

EXPORT int32_t B_8158_db52_initial(int32_t arg1)
{
    REC(arg1);
    return 0;
}

EXPORT int32_t B_8158_db52_int_control(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8158_db52_set_ALM_logic(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8158_db52_set_command(int32_t CardNo, int32_t Cmd)
{
    REC(CardNo, Cmd);
    CD(F8158, CardNo);
    C->db_cmd = Cmd;
    return 0;
}

EXPORT int32_t B_8158_db52_set_comparator_data(int32_t CardNo, int32_t AxisNo, int32_t arg3, int32_t DB8152_rcmpa)
{
    REC(CardNo, AxisNo, arg3, DB8152_rcmpa);
    return 0;
}

EXPORT int32_t B_8158_db52_set_comparator_do(int32_t CardNo, int32_t AxisNo, int32_t DB8152_cmp_logic)
{
    REC(CardNo, AxisNo, DB8152_cmp_logic);
    return 0;
}

EXPORT int32_t B_8158_db52_set_comparator_mode(int32_t CardNo, int32_t AxisNo, int32_t arg3, int32_t DB8152_rcmpamode)
{
    REC(CardNo, AxisNo, arg3, DB8152_rcmpamode);
    return 0;
}

EXPORT int32_t B_8158_db52_set_ecam_int_factor(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8158_db52_set_ELL_logic(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8158_db52_set_EMG_logic(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8158_db52_set_erc(int32_t arg1, int32_t DB8152_ERC_On)
{
    REC(arg1, DB8152_ERC_On);
    return 0;
}

EXPORT int32_t B_8158_db52_set_ERC_logic(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8158_db52_set_EZ_logic(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8158_db52_set_INP_logic(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8158_db52_set_master_pls_iptmode(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8158_db52_set_master_position(int32_t CardNo, int32_t posi)
{
    REC(CardNo, posi);
    CD(F8158, CardNo);
    C->db_master = posi;
    return 0;
}

EXPORT int32_t B_8158_db52_set_ORG_logic(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8158_db52_set_slave_pls_iptmode(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8158_db52_set_slave_pls_outmode(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8158_db52_set_slave_position(int32_t CardNo, int32_t posi)
{
    REC(CardNo, posi);
    CD(F8158, CardNo);
    C->db_slave = posi;
    return 0;
}

EXPORT int32_t B_8158_db52_set_start_position(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8158_db52_slave_home_move(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    CD(F8158, CardNo);
    C->db_slave = 0;
    C->db_cmd = 0;
    C->db_speed = 0;
    C->db_moving = 0;
    return 0;
}

EXPORT int32_t B_8158_db52_slave_r_move(int32_t CardNo, int32_t arg2, int32_t arg3)
{
    REC(CardNo, arg2, arg3);
    CD(F8158, CardNo);
    C->db_slave += arg2;
    C->db_cmd += arg2;
    C->db_speed = 0;
    C->db_moving = 0;
    return 0;
}

EXPORT int32_t B_8158_db52_slave_stop(int32_t CardNo)
{
    REC(CardNo);
    CD(F8158, CardNo);
    C->db_speed = 0;
    C->db_moving = 0;
    return 0;
}

EXPORT int32_t B_8158_db52_slave_v_move(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    CD(F8158, CardNo);
    C->db_speed = arg2;
    C->db_moving = 1;
    return 0;
}

EXPORT int32_t B_8158_db52_start_ecam(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8158_db52_stop_ecam(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8158_emg_stop(int32_t AxisNo)
{
    REC(AxisNo);
    return stop(F8158, AxisNo);
}

EXPORT int32_t B_8158_enable_sd(int32_t AxisNo, int32_t sd_enable)
{
    REC(AxisNo, sd_enable);
    return 0;
}

EXPORT int32_t B_8158_enable_soft_limit(int32_t AxisNo, int32_t Soft_Limit_mode)
{
    REC(AxisNo, Soft_Limit_mode);
    return 0;
}

EXPORT int32_t B_8158_get_command(int32_t AxisNo, int32_t *Cmd)
{
    AX(F8158, AxisNo);
    *Cmd = (int32_t)lround(A->cmd);
    return 0;
}

EXPORT int32_t B_8158_get_current_speed(int32_t AxisNo, double *Speed)
{
    AX(F8158, AxisNo);
    *Speed = A->speed;
    return 0;
}

EXPORT int32_t B_8158_get_gpio_input(int32_t CardNo, int32_t *DI_Data)
{
    CD(F8158, CardNo);
    *DI_Data = C->gpio_in;
    return 0;
}

EXPORT int32_t B_8158_get_gpio_output(int32_t CardNo, int32_t *Do_Data)
{
    CD(F8158, CardNo);
    *Do_Data = C->gpio_out;
    return 0;
}

EXPORT int32_t B_8158_set_gpio_output(int32_t CardNo, int32_t Do_Data)
{
    CD(F8158, CardNo);
    C->gpio_out = Do_Data;
    return 0;
}

EXPORT int32_t B_8158_get_io_status(int32_t AxisNo, int32_t *IoSts)
{
    AX(F8158, AxisNo);
    *IoSts = A->io;
    return 0;
}

EXPORT int32_t B_8158_get_position(int32_t AxisNo, double *Pos)
{
    AX(F8158, AxisNo);
    *Pos = A->pos;
    return 0;
}

EXPORT int32_t B_8158_get_target_pos(int32_t AxisNo, double *TargetPos)
{
    AX(F8158, AxisNo);
    *TargetPos = A->target;
    return 0;
}

EXPORT int32_t B_8158_get_version(int32_t CardNo, int32_t *lhv, int32_t *ldv, int32_t *lsv)
{
    CD(F8158, CardNo);
    *lhv = card_version(F8158, CardNo, 0);
    *ldv = card_version(F8158, CardNo, 1);
    *lsv = card_version(F8158, CardNo, 2);
    return 0;
}

EXPORT int32_t B_8158_initial(int32_t *CardIdInBit, int32_t arg2)
{
    REC(*CardIdInBit, arg2);
    *CardIdInBit = cards_mask(F8158);
    return 0;
}

EXPORT int32_t B_8158_int_control(int32_t AxisNo, int32_t INT_enable)
{
    REC(AxisNo, INT_enable);
    return 0;
}

EXPORT int32_t B_8158_motion_done(int32_t AxisNo)
{
    AX(F8158, AxisNo);
    return A->moving ? 12 : 0;
}

EXPORT int32_t B_8158_reset_error_counter(int32_t AxisNo)
{
    REC(AxisNo);
    AX(F8158, AxisNo);
    A->err = 0;
    return 0;
}

EXPORT int32_t B_8158_reset_target_pos(int32_t AxisNo, double arg2)
{
    AX(F8158, AxisNo);
    A->target = arg2;
    return 0;
}

EXPORT int32_t B_8158_sd_stop(int32_t AxisNo, double Single_axis_move_time_dec)
{
    REC(AxisNo, Single_axis_move_time_dec);
    return stop(F8158, AxisNo);
}

EXPORT int32_t B_8158_set_alm(int32_t AxisNo, int32_t alm_logic, int32_t alm_mode)
{
    REC(AxisNo, alm_logic, alm_mode);
    return 0;
}

EXPORT int32_t B_8158_set_command(int32_t AxisNo, int32_t Pos)
{
    REC(AxisNo, Pos);
    AX(F8158, AxisNo);
    A->cmd = Pos;
    return 0;
}

EXPORT int32_t B_8158_set_erc(int32_t AxisNo, int32_t erc_logic, int32_t ERC_Pulse_Width, int32_t erc_mode)
{
    REC(AxisNo, erc_logic, ERC_Pulse_Width, erc_mode);
    return 0;
}

EXPORT int32_t B_8158_set_fa_speed(int32_t AxisNo, double FA_Speed)
{
    REC(AxisNo, FA_Speed);
    return 0;
}

EXPORT int32_t B_8158_set_feedback_src(int32_t AxisNo, int32_t Feedback_Src)
{
    REC(AxisNo, Feedback_Src);
    return 0;
}

EXPORT int32_t B_8158_set_gpio_input_function(int32_t CardNo, int32_t AxisNo, int32_t PIN23, int32_t gpio_logic)
{
    REC(CardNo, AxisNo, PIN23, gpio_logic);
    return 0;
}

EXPORT int32_t B_8158_set_home_config(int32_t AxisNo, int32_t Home_mode, int32_t org_logic, int32_t ez_logic, int32_t ez_count, int32_t ERC_Out)
{
    REC(AxisNo, Home_mode, org_logic, ez_logic, ez_count, ERC_Out);
    return 0;
}

EXPORT int32_t B_8158_set_inp(int32_t AxisNo, int32_t inp_enable, int32_t inp_logic)
{
    REC(AxisNo, inp_enable, inp_logic);
    return 0;
}

EXPORT int32_t B_8158_set_latch_source(int32_t AxisNo, int32_t ltc_src)
{
    REC(AxisNo, ltc_src);
    return 0;
}

EXPORT int32_t B_8158_set_limit_logic(int32_t AxisNo, int32_t LIMIT_Logic)
{
    REC(AxisNo, LIMIT_Logic);
    return 0;
}

EXPORT int32_t B_8158_set_limit_mode(int32_t AxisNo, int32_t Limit_mode)
{
    REC(AxisNo, Limit_mode);
    return 0;
}

EXPORT int32_t B_8158_set_ltc_logic(int32_t AxisNo, int32_t ltc_logic)
{
    REC(AxisNo, ltc_logic);
    return 0;
}

EXPORT int32_t B_8158_set_motion_int_factor(int32_t AxisNo, int32_t int_factor)
{
    REC(AxisNo, int_factor);
    return 0;
}

EXPORT int32_t B_8158_set_move_ratio(int32_t AxisNo, double move_ratio)
{
    REC(AxisNo, move_ratio);
    return 0;
}

EXPORT int32_t B_8158_set_pcs_logic(int32_t AxisNo, int32_t pcs_logic)
{
    REC(AxisNo, pcs_logic);
    return 0;
}

EXPORT int32_t B_8158_set_pls_iptmode(int32_t AxisNo, int32_t PLS_Iptmode, int32_t PLS_logic)
{
    REC(AxisNo, PLS_Iptmode, PLS_logic);
    return 0;
}

EXPORT int32_t B_8158_set_pls_outmode(int32_t AxisNo, int32_t PLS_outmode)
{
    REC(AxisNo, PLS_outmode);
    return 0;
}

EXPORT int32_t B_8158_set_position(int32_t AxisNo, double arg2)
{
    REC(AxisNo, arg2);
    AX(F8158, AxisNo);
    A->pos = arg2;
    return 0;
}

EXPORT int32_t B_8158_set_pulser_iptmode(int32_t AxisNo, int32_t arg2, int32_t arg3)
{
    REC(AxisNo, arg2, arg3);
    return 0;
}

EXPORT int32_t B_8158_set_sd(int32_t AxisNo, int32_t sd_logic, int32_t sd_latch, int32_t sd_mode)
{
    REC(AxisNo, sd_logic, sd_latch, sd_mode);
    return 0;
}

EXPORT int32_t B_8158_set_servo(int32_t AxisNo, int32_t SVON_logic)
{
    REC(AxisNo, SVON_logic);
    AX(F8158, AxisNo);
    A->servo = SVON_logic;
    return 0;
}

EXPORT int32_t B_8158_set_soft_limit(int32_t AxisNo, double PLUS_Limit, double NEG_Limit)
{
    REC(AxisNo, PLUS_Limit, NEG_Limit);
    return 0;
}

EXPORT int32_t B_8158_start_sa_move(int32_t AxisNo, double Single_axis_move_position_abs1, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec, double Single_axis_move_s_vsacc, double Single_axis_move_s_vsdec)
{
    REC(AxisNo, Single_axis_move_position_abs1, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec, Single_axis_move_s_vsacc, Single_axis_move_s_vsdec);
    return move_to(F8158, AxisNo, Single_axis_move_position_abs1);
}

EXPORT int32_t B_8158_start_sr_move(int32_t AxisNo, double Single_axis_move_position_rel, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec, double Single_axis_move_s_vsacc, double Single_axis_move_s_vsdec)
{
    REC(AxisNo, Single_axis_move_position_rel, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec, Single_axis_move_s_vsacc, Single_axis_move_s_vsdec);
    return move_by(F8158, AxisNo, Single_axis_move_position_rel);
}

EXPORT int32_t B_8158_start_ta_move(int32_t AxisNo, double Single_axis_move_position_abs1, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec)
{
    REC(AxisNo, Single_axis_move_position_abs1, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec);
    return move_to(F8158, AxisNo, Single_axis_move_position_abs1);
}

EXPORT int32_t B_8158_start_tr_move(int32_t AxisNo, double Single_axis_move_position_rel, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec)
{
    REC(AxisNo, Single_axis_move_position_rel, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec);
    return move_by(F8158, AxisNo, Single_axis_move_position_rel);
}

/* Called by the family-58 handlers (Operate58 continuous, home and pulser moves; Config58 soft
   limit off). */
EXPORT int32_t B_8158_tv_move(int32_t AxisNo, double StrVel, double MaxVel, double Tacc)
{
    REC(AxisNo, StrVel, MaxVel, Tacc);
    return vmove(F8158, AxisNo, MaxVel);
}

EXPORT int32_t B_8158_sv_move(int32_t AxisNo, double StrVel, double MaxVel, double Tacc, double SVacc)
{
    REC(AxisNo, StrVel, MaxVel, Tacc, SVacc);
    return vmove(F8158, AxisNo, MaxVel);
}

EXPORT int32_t B_8158_home_move(int32_t AxisNo, double StrVel, double MaxVel, double Tacc)
{
    REC(AxisNo, StrVel, MaxVel, Tacc);
    return home(F8158, AxisNo);
}

EXPORT int32_t B_8158_home_search(int32_t AxisNo, double StrVel, double MaxVel, double Tacc, double ORGOffset)
{
    REC(AxisNo, StrVel, MaxVel, Tacc, ORGOffset);
    return home(F8158, AxisNo);
}

EXPORT int32_t B_8158_pulser_vmove(int32_t AxisNo, double SpeedLimit)
{
    REC(AxisNo, SpeedLimit);
    return vmove(F8158, AxisNo, 0);
}

EXPORT int32_t B_8158_disable_soft_limit(int32_t AxisNo)
{
    REC(AxisNo);
    return 0;
}

/* Called by TwoDMotion58 (line and arc moves of the card's first two axes). */
EXPORT int32_t B_8158_start_ta_move_xy(int32_t CardNo, double PosX, double PosY, double StrVel, double MaxVel, double Tacc, double Tdec)
{
    REC(CardNo, PosX, PosY, StrVel, MaxVel, Tacc, Tdec);
    return line_to(F8158, CardNo, 0, PosX, PosY);
}

EXPORT int32_t B_8158_start_tr_move_xy(int32_t CardNo, double DisX, double DisY, double StrVel, double MaxVel, double Tacc, double Tdec)
{
    REC(CardNo, DisX, DisY, StrVel, MaxVel, Tacc, Tdec);
    return line_by(F8158, CardNo, 0, DisX, DisY);
}

EXPORT int32_t B_8158_start_sa_move_xy(int32_t CardNo, double PosX, double PosY, double StrVel, double MaxVel, double Tacc, double Tdec, double SVacc, double SVdec)
{
    REC(CardNo, PosX, PosY, StrVel, MaxVel, Tacc, Tdec, SVacc, SVdec);
    return line_to(F8158, CardNo, 0, PosX, PosY);
}

EXPORT int32_t B_8158_start_sr_move_xy(int32_t CardNo, double DisX, double DisY, double StrVel, double MaxVel, double Tacc, double Tdec, double SVacc, double SVdec)
{
    REC(CardNo, DisX, DisY, StrVel, MaxVel, Tacc, Tdec, SVacc, SVdec);
    return line_by(F8158, CardNo, 0, DisX, DisY);
}

EXPORT int32_t B_8158_start_ta_arc_xy(int32_t CardNo, double Cx, double Cy, double Ex, double Ey, int32_t Dir, double StrVel, double MaxVel, double Tacc, double Tdec)
{
    REC(CardNo, Cx, Cy, Ex, Ey, Dir, StrVel, MaxVel, Tacc, Tdec);
    return line_to(F8158, CardNo, 0, Ex, Ey);
}

EXPORT int32_t B_8158_start_tr_arc_xy(int32_t CardNo, double OffsetCx, double OffsetCy, double OffsetEx, double OffsetEy, int32_t Dir, double StrVel, double MaxVel, double Tacc, double Tdec)
{
    REC(CardNo, OffsetCx, OffsetCy, OffsetEx, OffsetEy, Dir, StrVel, MaxVel, Tacc, Tdec);
    return line_by(F8158, CardNo, 0, OffsetEx, OffsetEy);
}

EXPORT int32_t B_8158_start_sa_arc_xy(int32_t CardNo, double Cx, double Cy, double Ex, double Ey, int32_t Dir, double StrVel, double MaxVel, double Tacc, double Tdec, double SVacc, double SVdec)
{
    REC(CardNo, Cx, Cy, Ex, Ey, Dir, StrVel, MaxVel, Tacc, Tdec, SVacc, SVdec);
    return line_to(F8158, CardNo, 0, Ex, Ey);
}

EXPORT int32_t B_8158_start_sr_arc_xy(int32_t CardNo, double OffsetCx, double OffsetCy, double OffsetEx, double OffsetEy, int32_t Dir, double StrVel, double MaxVel, double Tacc, double Tdec, double SVacc, double SVdec)
{
    REC(CardNo, OffsetCx, OffsetCy, OffsetEx, OffsetEy, Dir, StrVel, MaxVel, Tacc, Tdec, SVacc, SVdec);
    return line_by(F8158, CardNo, 0, OffsetEx, OffsetEy);
}

EXPORT int32_t B_8164_close(void)
{
    REC0();
    return 0;
}

EXPORT int32_t B_8164_emg_stop(int32_t AxisNo)
{
    REC(AxisNo);
    return stop(F8164, AxisNo);
}

EXPORT int32_t B_8164_fix_speed_range(int32_t AxisNo, double Speed_range)
{
    REC(AxisNo, Speed_range);
    return 0;
}

EXPORT int32_t B_8164_get_base_addr(int32_t CardNo, int32_t *baseaddr)
{
    CD(F8164, CardNo);
    *baseaddr = card_base(F8164, CardNo, 0);
    return 0;
}

EXPORT int32_t B_8164_get_command(int32_t AxisNo, int32_t *Cmd)
{
    AX(F8164, AxisNo);
    *Cmd = (int32_t)lround(A->cmd);
    return 0;
}

EXPORT int32_t B_8164_get_current_speed(int32_t AxisNo, double *Speed)
{
    AX(F8164, AxisNo);
    *Speed = A->speed;
    return 0;
}

EXPORT int32_t B_8164_get_error_counter(int32_t AxisNo, int32_t *errCount)
{
    AX(F8164, AxisNo);
    *errCount = A->err;
    return 0;
}

EXPORT int32_t B_8164_get_io_status(int32_t AxisNo, int32_t *IoSts)
{
    AX(F8164, AxisNo);
    *IoSts = A->io;
    return 0;
}

EXPORT int32_t B_8164_get_irq_channel(int32_t CardNo, int32_t *baseaddr)
{
    CD(F8164, CardNo);
    *baseaddr = card_irq(F8164, CardNo);
    return 0;
}

EXPORT int32_t B_8164_get_position(int32_t AxisNo, double *Pos)
{
    AX(F8164, AxisNo);
    *Pos = A->pos;
    return 0;
}

EXPORT int32_t B_8164_get_target_pos(int32_t AxisNo, double *TargetPos)
{
    AX(F8164, AxisNo);
    *TargetPos = A->target;
    return 0;
}

EXPORT int32_t B_8164_home_move(int32_t AxisNo, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc)
{
    REC(AxisNo, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc);
    return home(F8164, AxisNo);
}

EXPORT int32_t B_8164_home_search(int32_t AxisNo, double Single_axis_move_speed_min, double arg3, double Single_axis_move_time_acc, double arg5)
{
    REC(AxisNo, Single_axis_move_speed_min, arg3, Single_axis_move_time_acc, arg5);
    return home(F8164, AxisNo);
}

EXPORT int32_t B_8164_initial(int32_t *TotalCards)
{
    REC(*TotalCards);
    *TotalCards = cards_count(F8164);
    return 0;
}

EXPORT int32_t B_8164_int_control(int32_t CardNo, int32_t arg2)
{
    REC(CardNo, arg2);
    return 0;
}

EXPORT int32_t B_8164_motion_done(int32_t AxisNo)
{
    AX(F8164, AxisNo);
    return A->moving ? 12 : 0;
}

EXPORT int32_t B_8164_p_change(int32_t AxisNo, double Single_axis_move_position_abs2)
{
    REC(AxisNo, Single_axis_move_position_abs2);
    return 0;
}

EXPORT int32_t B_8164_pulser_vmove(int32_t AxisNo, double Single_axis_move_speed_max)
{
    REC(AxisNo, Single_axis_move_speed_max);
    return vmove(F8164, AxisNo, 0);
}

EXPORT int32_t B_8164_reset_error_counter(int32_t AxisNo)
{
    REC(AxisNo);
    AX(F8164, AxisNo);
    A->err = 0;
    return 0;
}

EXPORT int32_t B_8164_reset_target_pos(int32_t AxisNo, double arg2)
{
    AX(F8164, AxisNo);
    A->target = arg2;
    return 0;
}

EXPORT int32_t B_8164_sd_stop(int32_t AxisNo, double Single_axis_move_time_dec)
{
    REC(AxisNo, Single_axis_move_time_dec);
    return stop(F8164, AxisNo);
}

EXPORT int32_t B_8164_set_alm(int32_t arg1, int32_t alm_logic, int32_t alm_mode)
{
    REC(arg1, alm_logic, alm_mode);
    return 0;
}

EXPORT int32_t B_8164_set_command(int32_t AxisNo, int32_t Pos)
{
    REC(AxisNo, Pos);
    AX(F8164, AxisNo);
    A->cmd = Pos;
    return 0;
}

EXPORT int32_t B_8164_set_el(int32_t arg1, int32_t el_mode)
{
    REC(arg1, el_mode);
    return 0;
}

EXPORT int32_t B_8164_set_erc(int32_t arg1, int32_t erc_logic, int32_t ERC_time)
{
    REC(arg1, erc_logic, ERC_time);
    return 0;
}

EXPORT int32_t B_8164_set_feedback_src(int32_t arg1, int32_t Pulse_input_source)
{
    REC(arg1, Pulse_input_source);
    return 0;
}

EXPORT int32_t B_8164_set_home_config(int32_t AxisNo, int32_t home_move_mode, int32_t org_logic, int32_t ez_logic, int32_t ez_count, int32_t ERC_output)
{
    REC(AxisNo, home_move_mode, org_logic, ez_logic, ez_count, ERC_output);
    return 0;
}

EXPORT int32_t B_8164_set_inp(int32_t arg1, int32_t inp_enable, int32_t inp_logic)
{
    REC(arg1, inp_enable, inp_logic);
    return 0;
}

EXPORT int32_t B_8164_set_int_factor(int32_t AxisNo, int32_t int_factor)
{
    REC(AxisNo, int_factor);
    return 0;
}

EXPORT int32_t B_8164_set_ltc_logic(int32_t AxisNo, int32_t ltc_logic)
{
    REC(AxisNo, ltc_logic);
    return 0;
}

EXPORT int32_t B_8164_set_move_ratio(int32_t arg1, double move_ratio)
{
    REC(arg1, move_ratio);
    return 0;
}

EXPORT int32_t B_8164_set_pls_iptmode(int32_t arg1, int32_t Pulse_input_mode, int32_t Pulse_input_logic)
{
    REC(arg1, Pulse_input_mode, Pulse_input_logic);
    return 0;
}

EXPORT int32_t B_8164_set_pls_outmode(int32_t arg1, int32_t Pulse_output_mode)
{
    REC(arg1, Pulse_output_mode);
    return 0;
}

EXPORT int32_t B_8164_set_position(int32_t AxisNo, double arg2)
{
    REC(AxisNo, arg2);
    AX(F8164, AxisNo);
    A->pos = arg2;
    return 0;
}

EXPORT int32_t B_8164_set_pulser_iptmode(int32_t AxisNo, int32_t arg2, int32_t arg3)
{
    REC(AxisNo, arg2, arg3);
    return 0;
}

EXPORT int32_t B_8164_set_sd(int32_t arg1, int32_t sd_enable, int32_t sd_logic, int32_t sd_latch, int32_t sd_mode)
{
    REC(arg1, sd_enable, sd_logic, sd_latch, sd_mode);
    return 0;
}

EXPORT int32_t B_8164_set_servo(int32_t AxisNo, int32_t SVON_logic)
{
    REC(AxisNo, SVON_logic);
    AX(F8164, AxisNo);
    A->servo = SVON_logic;
    return 0;
}

EXPORT int32_t B_8164_start_sa_arc_xy(int32_t CardNo, double dblCenterX, double dblCenterY, double arg4, double arg5, int32_t arg6, double arg7, double arg8, double arg9, double arg10, double arg11, double arg12)
{
    REC(CardNo, dblCenterX, dblCenterY, arg4, arg5, arg6, arg7, arg8, arg9, arg10, arg11, arg12);
    return line_to(F8164, CardNo, 0, arg4, arg5);
}

EXPORT int32_t B_8164_start_sa_move(int32_t AxisNo, double Single_axis_move_position_abs1, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec, double Single_axis_move_s_vsacc, double Single_axis_move_s_vsdec)
{
    REC(AxisNo, Single_axis_move_position_abs1, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec, Single_axis_move_s_vsacc, Single_axis_move_s_vsdec);
    return move_to(F8164, AxisNo, Single_axis_move_position_abs1);
}

EXPORT int32_t B_8164_start_sa_move_xy(int32_t CardNo, double Single_axis_move_position_rel, double Single_axis_move_position_rel3, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec, double Single_axis_move_s_vsacc, double Single_axis_move_s_vsdec)
{
    REC(CardNo, Single_axis_move_position_rel, Single_axis_move_position_rel3, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec, Single_axis_move_s_vsacc, Single_axis_move_s_vsdec);
    return line_to(F8164, CardNo, 0, Single_axis_move_position_rel, Single_axis_move_position_rel3);
}

EXPORT int32_t B_8164_start_sr_arc_xy(int32_t CardNo, double dblCenterX, double dblCenterY, double arg4, double arg5, int32_t arg6, double arg7, double arg8, double arg9, double arg10, double arg11, double arg12)
{
    REC(CardNo, dblCenterX, dblCenterY, arg4, arg5, arg6, arg7, arg8, arg9, arg10, arg11, arg12);
    return line_by(F8164, CardNo, 0, arg4, arg5);
}

EXPORT int32_t B_8164_start_sr_move(int32_t AxisNo, double Single_axis_move_position_rel, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec, double Single_axis_move_s_vsacc, double Single_axis_move_s_vsdec)
{
    REC(AxisNo, Single_axis_move_position_rel, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec, Single_axis_move_s_vsacc, Single_axis_move_s_vsdec);
    return move_by(F8164, AxisNo, Single_axis_move_position_rel);
}

EXPORT int32_t B_8164_start_sr_move_xy(int32_t CardNo, double Single_axis_move_position_rel, double Single_axis_move_position_rel3, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec, double Single_axis_move_s_vsacc, double Single_axis_move_s_vsdec)
{
    REC(CardNo, Single_axis_move_position_rel, Single_axis_move_position_rel3, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec, Single_axis_move_s_vsacc, Single_axis_move_s_vsdec);
    return line_by(F8164, CardNo, 0, Single_axis_move_position_rel, Single_axis_move_position_rel3);
}

EXPORT int32_t B_8164_start_ta_arc_xy(int32_t CardNo, double dblCenterX, double dblCenterY, double arg4, double arg5, int32_t arg6, double arg7, double arg8, double arg9, double arg10)
{
    REC(CardNo, dblCenterX, dblCenterY, arg4, arg5, arg6, arg7, arg8, arg9, arg10);
    return line_to(F8164, CardNo, 0, arg4, arg5);
}

EXPORT int32_t B_8164_start_ta_move(int32_t AxisNo, double Single_axis_move_position_abs1, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec)
{
    REC(AxisNo, Single_axis_move_position_abs1, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec);
    return move_to(F8164, AxisNo, Single_axis_move_position_abs1);
}

EXPORT int32_t B_8164_start_ta_move_xy(int32_t CardNo, double Single_axis_move_position_rel, double Single_axis_move_position_rel3, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec)
{
    REC(CardNo, Single_axis_move_position_rel, Single_axis_move_position_rel3, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec);
    return line_to(F8164, CardNo, 0, Single_axis_move_position_rel, Single_axis_move_position_rel3);
}

EXPORT int32_t B_8164_start_tr_arc_xy(int32_t CardNo, double dblCenterX, double dblCenterY, double arg4, double arg5, int32_t arg6, double arg7, double arg8, double arg9, double arg10)
{
    REC(CardNo, dblCenterX, dblCenterY, arg4, arg5, arg6, arg7, arg8, arg9, arg10);
    return line_by(F8164, CardNo, 0, arg4, arg5);
}

EXPORT int32_t B_8164_start_tr_move(int32_t AxisNo, double Single_axis_move_position_rel, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec)
{
    REC(AxisNo, Single_axis_move_position_rel, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec);
    return move_by(F8164, AxisNo, Single_axis_move_position_rel);
}

EXPORT int32_t B_8164_start_tr_move_xy(int32_t CardNo, double Single_axis_move_position_rel, double Single_axis_move_position_rel3, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec)
{
    REC(CardNo, Single_axis_move_position_rel, Single_axis_move_position_rel3, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec);
    return line_by(F8164, CardNo, 0, Single_axis_move_position_rel, Single_axis_move_position_rel3);
}

EXPORT int32_t B_8164_sv_move(int32_t AxisNo, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_s_vsacc)
{
    REC(AxisNo, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_s_vsacc);
    return vmove(F8164, AxisNo, Single_axis_move_speed_max);
}

EXPORT int32_t B_8164_tv_move(int32_t AxisNo, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc)
{
    REC(AxisNo, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc);
    return vmove(F8164, AxisNo, Single_axis_move_speed_max);
}

EXPORT int32_t B_8164_unfix_speed_range(int32_t AxisNo)
{
    REC(AxisNo);
    return 0;
}

EXPORT int32_t B_8164_v_change(int32_t AxisNo, double Single_axis_move_speed_max, double Single_axis_move_time_acc)
{
    REC(AxisNo, Single_axis_move_speed_max, Single_axis_move_time_acc);
    return vchange(F8164, AxisNo, Single_axis_move_speed_max);
}

EXPORT int32_t B_8164_version_info(int32_t CardNo, int32_t *lhv, int32_t *lsv, int32_t *ldv)
{
    CD(F8164, CardNo);
    *lhv = card_version(F8164, CardNo, 0);
    *lsv = card_version(F8164, CardNo, 1);
    *ldv = card_version(F8164, CardNo, 2);
    return 0;
}

/* Called by the family-64 handlers (Operate64 error-counter check Set/Off). */
EXPORT int32_t B_8164_set_error_counter_check(int32_t AxisNo, int32_t Tolerance, int32_t On_Off)
{
    REC(AxisNo, Tolerance, On_Off);
    return 0;
}

EXPORT int32_t B_8174_close(void)
{
    REC0();
    return 0;
}

EXPORT int32_t B_8174_emg_stop(int32_t AxisNo)
{
    REC(AxisNo);
    return stop(F8174, AxisNo);
}

EXPORT int32_t B_8174_enable_sd(int32_t AxisNo, int32_t sd_enable)
{
    REC(AxisNo, sd_enable);
    return 0;
}

EXPORT int32_t B_8174_enable_soft_limit(int32_t AxisNo, int32_t Soft_Limit_mode)
{
    REC(AxisNo, Soft_Limit_mode);
    return 0;
}

EXPORT int32_t B_8174_get_command(int32_t AxisNo, double *Cmd)
{
    AX(F8174, AxisNo);
    *Cmd = A->cmd;
    return 0;
}

EXPORT int32_t B_8174_get_current_speed(int32_t AxisNo, double *Speed)
{
    AX(F8174, AxisNo);
    *Speed = A->speed;
    return 0;
}

EXPORT int32_t B_8174_get_gpio_input(int32_t CardNo, int32_t *DI_Data)
{
    CD(F8174, CardNo);
    *DI_Data = C->gpio_in;
    return 0;
}

EXPORT int32_t B_8174_get_io_status(int32_t AxisNo, int32_t *IoSts)
{
    AX(F8174, AxisNo);
    *IoSts = A->io;
    return 0;
}

EXPORT int32_t B_8174_get_position(int32_t AxisNo, double *Pos)
{
    AX(F8174, AxisNo);
    *Pos = A->pos;
    return 0;
}

EXPORT int32_t B_8174_get_target_pos(int32_t AxisNo, double *TargetPos)
{
    AX(F8174, AxisNo);
    *TargetPos = A->target;
    return 0;
}

EXPORT int32_t B_8174_get_version(int32_t CardNo, int32_t *lhv, int32_t *ldv, int32_t *lsv)
{
    CD(F8174, CardNo);
    *lhv = card_version(F8174, CardNo, 0);
    *ldv = card_version(F8174, CardNo, 1);
    *lsv = card_version(F8174, CardNo, 2);
    return 0;
}

EXPORT int32_t B_8174_home_move(int32_t AxisNo, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc)
{
    REC(AxisNo, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc);
    return home(F8174, AxisNo);
}

EXPORT int32_t B_8174_home_search(int32_t AxisNo, double Single_axis_move_speed_min, double arg3, double Single_axis_move_time_acc, double arg5)
{
    REC(AxisNo, Single_axis_move_speed_min, arg3, Single_axis_move_time_acc, arg5);
    return home(F8174, AxisNo);
}

EXPORT int32_t B_8174_initial(int32_t *CardIdInBit, int32_t arg2, int32_t type_of_cards)
{
    REC(*CardIdInBit, arg2, type_of_cards);
    *CardIdInBit = cards_mask(F8174);
    return 0;
}

EXPORT int32_t B_8174_motion_done(int32_t AxisNo)
{
    AX(F8174, AxisNo);
    return A->moving ? 12 : 0;
}

EXPORT int32_t B_8174_pulser_vmove(int32_t AxisNo, double Single_axis_move_speed_max)
{
    REC(AxisNo, Single_axis_move_speed_max);
    return vmove(F8174, AxisNo, 0);
}

EXPORT int32_t B_8174_reset_error_counter(int32_t AxisNo)
{
    REC(AxisNo);
    AX(F8174, AxisNo);
    A->err = 0;
    return 0;
}

EXPORT int32_t B_8174_reset_target_pos(int32_t AxisNo, double arg2)
{
    AX(F8174, AxisNo);
    A->target = arg2;
    return 0;
}

EXPORT int32_t B_8174_sd_stop(int32_t AxisNo, double Single_axis_move_time_dec)
{
    REC(AxisNo, Single_axis_move_time_dec);
    return stop(F8174, AxisNo);
}

EXPORT int32_t B_8174_set_alm(int32_t AxisNo, int32_t alm_logic, int32_t alm_mode)
{
    REC(AxisNo, alm_logic, alm_mode);
    return 0;
}

EXPORT int32_t B_8174_set_command(int32_t AxisNo, double arg2)
{
    REC(AxisNo, arg2);
    AX(F8174, AxisNo);
    A->cmd = arg2;
    return 0;
}

EXPORT int32_t B_8174_set_erc(int32_t AxisNo, int32_t erc_logic, int32_t ERC_Pulse_Width, int32_t erc_mode)
{
    REC(AxisNo, erc_logic, ERC_Pulse_Width, erc_mode);
    return 0;
}

EXPORT int32_t B_8174_set_fa_speed(int32_t AxisNo, double FA_Speed)
{
    REC(AxisNo, FA_Speed);
    return 0;
}

EXPORT int32_t B_8174_set_feedback_src(int32_t AxisNo, int32_t Feedback_Src)
{
    REC(AxisNo, Feedback_Src);
    return 0;
}

EXPORT int32_t B_8174_set_gpio_input_function(int32_t CardNo, int32_t AxisNo, int32_t PIN23, int32_t gpio_logic)
{
    REC(CardNo, AxisNo, PIN23, gpio_logic);
    return 0;
}

EXPORT int32_t B_8174_set_home_config(int32_t AxisNo, int32_t Home_mode, int32_t org_logic, int32_t ez_logic, int32_t ez_count, int32_t ERC_Out)
{
    REC(AxisNo, Home_mode, org_logic, ez_logic, ez_count, ERC_Out);
    return 0;
}

EXPORT int32_t B_8174_set_inp(int32_t AxisNo, int32_t inp_enable, int32_t inp_logic)
{
    REC(AxisNo, inp_enable, inp_logic);
    return 0;
}

EXPORT int32_t B_8174_set_latch_source(int32_t AxisNo, int32_t ltc_src)
{
    REC(AxisNo, ltc_src);
    return 0;
}

EXPORT int32_t B_8174_set_limit_logic(int32_t AxisNo, int32_t LIMIT_Logic)
{
    REC(AxisNo, LIMIT_Logic);
    return 0;
}

EXPORT int32_t B_8174_set_limit_mode(int32_t AxisNo, int32_t Limit_mode)
{
    REC(AxisNo, Limit_mode);
    return 0;
}

EXPORT int32_t B_8174_set_ltc_logic(int32_t AxisNo, int32_t ltc_logic)
{
    REC(AxisNo, ltc_logic);
    return 0;
}

EXPORT int32_t B_8174_set_move_ratio(int32_t AxisNo, double move_ratio)
{
    REC(AxisNo, move_ratio);
    return 0;
}

EXPORT int32_t B_8174_set_pcs_logic(int32_t AxisNo, int32_t pcs_logic)
{
    REC(AxisNo, pcs_logic);
    return 0;
}

EXPORT int32_t B_8174_set_pls_iptmode(int32_t AxisNo, int32_t PLS_Iptmode, int32_t PLS_logic)
{
    REC(AxisNo, PLS_Iptmode, PLS_logic);
    return 0;
}

EXPORT int32_t B_8174_set_pls_outmode(int32_t AxisNo, int32_t PLS_outmode)
{
    REC(AxisNo, PLS_outmode);
    return 0;
}

EXPORT int32_t B_8174_set_position(int32_t AxisNo, double arg2)
{
    REC(AxisNo, arg2);
    AX(F8174, AxisNo);
    A->pos = arg2;
    return 0;
}

EXPORT int32_t B_8174_set_sd(int32_t AxisNo, int32_t sd_logic, int32_t sd_latch, int32_t sd_mode)
{
    REC(AxisNo, sd_logic, sd_latch, sd_mode);
    return 0;
}

EXPORT int32_t B_8174_set_servo(int32_t AxisNo, int32_t SVON_logic)
{
    REC(AxisNo, SVON_logic);
    AX(F8174, AxisNo);
    A->servo = SVON_logic;
    return 0;
}

EXPORT int32_t B_8174_set_soft_limit(int32_t AxisNo, double PLUS_Limit, double NEG_Limit)
{
    REC(AxisNo, PLUS_Limit, NEG_Limit);
    return 0;
}

EXPORT int32_t B_8174_start_sa_move(int32_t AxisNo, double Single_axis_move_position_abs1, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec, double Single_axis_move_s_vsacc, double Single_axis_move_s_vsdec)
{
    REC(AxisNo, Single_axis_move_position_abs1, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec, Single_axis_move_s_vsacc, Single_axis_move_s_vsdec);
    return move_to(F8174, AxisNo, Single_axis_move_position_abs1);
}

EXPORT int32_t B_8174_start_sr_move(int32_t AxisNo, double Single_axis_move_position_rel, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec, double Single_axis_move_s_vsacc, double Single_axis_move_s_vsdec)
{
    REC(AxisNo, Single_axis_move_position_rel, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec, Single_axis_move_s_vsacc, Single_axis_move_s_vsdec);
    return move_by(F8174, AxisNo, Single_axis_move_position_rel);
}

EXPORT int32_t B_8174_start_ta_move(int32_t AxisNo, double Single_axis_move_position_abs1, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec)
{
    REC(AxisNo, Single_axis_move_position_abs1, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec);
    return move_to(F8174, AxisNo, Single_axis_move_position_abs1);
}

EXPORT int32_t B_8174_start_tr_move(int32_t AxisNo, double Single_axis_move_position_rel, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_time_dec)
{
    REC(AxisNo, Single_axis_move_position_rel, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_time_dec);
    return move_by(F8174, AxisNo, Single_axis_move_position_rel);
}

EXPORT int32_t B_8174_sv_move(int32_t AxisNo, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc, double Single_axis_move_s_vsacc)
{
    REC(AxisNo, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc, Single_axis_move_s_vsacc);
    return vmove(F8174, AxisNo, Single_axis_move_speed_max);
}

EXPORT int32_t B_8174_tv_move(int32_t AxisNo, double Single_axis_move_speed_min, double Single_axis_move_speed_max, double Single_axis_move_time_acc)
{
    REC(AxisNo, Single_axis_move_speed_min, Single_axis_move_speed_max, Single_axis_move_time_acc);
    return vmove(F8174, AxisNo, Single_axis_move_speed_max);
}

/* Called by the family-74 handlers (Config74 soft limit off, MPconfig74, Operate74 DO output,
   TwoDMotion74 line and arc moves). */
EXPORT int32_t B_8174_disable_soft_limit(int32_t AxisNo)
{
    REC(AxisNo);
    return 0;
}

EXPORT int32_t B_8174_set_pulser_iptmode(int32_t AxisNo, int32_t InputMode, int32_t Inverse)
{
    REC(AxisNo, InputMode, Inverse);
    return 0;
}

EXPORT int32_t B_8174_set_gpio_output(int32_t CardNo, int32_t Do_Data)
{
    REC(CardNo, Do_Data);
    CD(F8174, CardNo);
    C->gpio_out = Do_Data;
    return 0;
}

EXPORT int32_t B_8174_start_tr_move_xy(int32_t CardNo, double DistX, double DistY, double StrVel, double MaxVel, double Tacc, double Tdec)
{
    REC(CardNo, DistX, DistY, StrVel, MaxVel, Tacc, Tdec);
    return line_by(F8174, CardNo, 0, DistX, DistY);
}

EXPORT int32_t B_8174_start_ta_move_xy(int32_t CardNo, double PosX, double PosY, double StrVel, double MaxVel, double Tacc, double Tdec)
{
    REC(CardNo, PosX, PosY, StrVel, MaxVel, Tacc, Tdec);
    return line_to(F8174, CardNo, 0, PosX, PosY);
}

EXPORT int32_t B_8174_start_sr_move_xy(int32_t CardNo, double DistX, double DistY, double StrVel, double MaxVel, double Tacc, double Tdec, double SVacc, double SVdec)
{
    REC(CardNo, DistX, DistY, StrVel, MaxVel, Tacc, Tdec, SVacc, SVdec);
    return line_by(F8174, CardNo, 0, DistX, DistY);
}

EXPORT int32_t B_8174_start_sa_move_xy(int32_t CardNo, double PosX, double PosY, double StrVel, double MaxVel, double Tacc, double Tdec, double SVacc, double SVdec)
{
    REC(CardNo, PosX, PosY, StrVel, MaxVel, Tacc, Tdec, SVacc, SVdec);
    return line_to(F8174, CardNo, 0, PosX, PosY);
}

EXPORT int32_t B_8174_start_tr_arc_xy(int32_t CardNo, double Cx, double Cy, double Ex, double Ey, int32_t Dir, double StrVel, double MaxVel, double Tacc, double Tdec)
{
    REC(CardNo, Cx, Cy, Ex, Ey, Dir, StrVel, MaxVel, Tacc, Tdec);
    return line_by(F8174, CardNo, 0, Ex, Ey);
}

EXPORT int32_t B_8174_start_ta_arc_xy(int32_t CardNo, double Cx, double Cy, double Ex, double Ey, int32_t Dir, double StrVel, double MaxVel, double Tacc, double Tdec)
{
    REC(CardNo, Cx, Cy, Ex, Ey, Dir, StrVel, MaxVel, Tacc, Tdec);
    return line_to(F8174, CardNo, 0, Ex, Ey);
}

EXPORT int32_t B_8174_start_sr_arc_xy(int32_t CardNo, double Cx, double Cy, double Ex, double Ey, int32_t Dir, double StrVel, double MaxVel, double Tacc, double Tdec, double SVacc, double SVdec)
{
    REC(CardNo, Cx, Cy, Ex, Ey, Dir, StrVel, MaxVel, Tacc, Tdec, SVacc, SVdec);
    return line_by(F8174, CardNo, 0, Ex, Ey);
}

EXPORT int32_t B_8174_start_sa_arc_xy(int32_t CardNo, double Cx, double Cy, double Ex, double Ey, int32_t Dir, double StrVel, double MaxVel, double Tacc, double Tdec, double SVacc, double SVdec)
{
    REC(CardNo, Cx, Cy, Ex, Ey, Dir, StrVel, MaxVel, Tacc, Tdec, SVacc, SVdec);
    return line_to(F8174, CardNo, 0, Ex, Ey);
}
