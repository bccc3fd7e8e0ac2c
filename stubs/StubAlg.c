/* Stand-in for a dose algorithm library from the algorithm's maker, which can't be had here.
 * It has the four exports that the program's alg class calls, and computes its doses from the
 * element readings, the calibration choice i_options[0] and the double option d_option.
 * It is issued expired: SDExpiry returns 0, 1 Jan 2000. */
#include <math.h>
#include <stdio.h>

typedef struct {
    const char *name;
    double value; /* mrem */
} alg_variable;

static const char *names[] = {"Shallow", "Eye", "Deep", "Energy (keV)", "Guess"};

int SDExpiry(void)
{
    return 0;
}

void SDAlgInfo(void)
{
    FILE *f = fopen("alg info.aux", "w");
    if (!f)
        return;
    fprintf(f, "name\tStubAlg\n");
    fprintf(f, "elements\t4\n");
    fprintf(f, "variables\t5\n");
    fprintf(f, "response file\tStubAlgdat.csv\n");
    fprintf(f, "help file\tStubAlg.pdf\n");
    fprintf(f, "int option 1\tCalibration\tCs-137\tCo-60\tX-ray\tnothing\n");
    fprintf(f, "int option 2\tnothing\n");
    fprintf(f, "double option\tNCF\tBare\tModerated\tShielded\tCustom\n");
    fprintf(f, "double option values\t1\t2.5\t5\t10\n");
    fprintf(f, "linear defaults\tTrue\tFalse\tTrue\n");
    fclose(f);
}

/* Calibration choice 1, 2 or 3 scales the photon doses by 1, 1.05 or 1.1. */
static double calibration(const int *i_options)
{
    return 1.0 + 0.05 * (i_options[0] - 1);
}

/* elements[1..4]: E1 open window, E2 thin filter, E3 thick filter, E4 neutron element. */
void SDAlgorithm(const double *elements, alg_variable *variables, const int *i_options,
                 double d_option, signed char u)
{
    double c = calibration(i_options);
    double neutron = d_option * elements[4];
    double values[5];
    (void)u;
    values[0] = c * elements[1] + neutron;
    values[1] = c * (elements[1] + elements[2]) / 2 + neutron;
    values[2] = c * elements[3] + neutron;
    values[3] = elements[1] > 0 ? 100 * elements[3] / elements[1] : 0;
    /* Guess: 1 neutron, 2 beta, 3 photon. */
    values[4] = elements[4] > 0 ? 1 : (elements[1] > 2 * elements[3] ? 2 : 3);
    for (int i = 0; i < 5; i++) {
        variables[i].name = names[i];
        variables[i].value = values[i];
    }
}

/* results[1..5]: linear SDE, LDE, DDE, beta and neut, in the unit whose exponent is u. */
void SDLinearAlgorithm(const double *elements, double *results, const int *i_options,
                       double d_option, signed char u)
{
    double scale = pow(10, u);
    double c = calibration(i_options);
    results[1] = scale * c * (0.9 * elements[1] + 0.1 * elements[2]);
    results[2] = scale * c * (0.5 * elements[1] + 0.5 * elements[2]);
    results[3] = scale * c * elements[3];
    results[4] = scale * (elements[1] - elements[3]);
    results[5] = scale * d_option * elements[4];
}
