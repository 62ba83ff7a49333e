/* Stand-in for Windows' way of running a program as a process of its own name. Under Mono a program
 * run as "mono ValraZo.exe" is a process named after the runtime (mono-sgen), so that
 * Process.GetProcessesByName("ValraZo") (PalautaWanha) finds nothing. Built as bin/ValraZo, this hosts
 * Mono's runtime in a process of that name: ValraZo program.exe [arguments]. Unlike a copy of Mono's
 * runtime, it leaves the managed programs that it starts (PalautaWanha.exe, AsennaSQLServer.exe) to
 * plain Mono, so that they are not named ValraZo too. */
#include <locale.h>
#include <stdio.h>
#include <mono/jit/jit.h>
#include <mono/metadata/assembly.h>
#include <mono/metadata/mono-config.h>

int main(int argc, char **argv)
{
    if (argc < 2) {
        fprintf(stderr, "usage: %s program.exe [arguments]\n", argv[0]);
        return 2;
    }
    /* As Mono's own command does: the locale's code page and Mono's configuration (dllmap). */
    setlocale(LC_ALL, "");
    mono_config_parse(NULL);
    MonoDomain *domain = mono_jit_init(argv[1]);
    MonoAssembly *assembly = mono_domain_assembly_open(domain, argv[1]);
    if (!assembly) {
        fprintf(stderr, "%s: cannot open %s\n", argv[0], argv[1]);
        return 1;
    }
    int result = mono_jit_exec(domain, assembly, argc - 1, argv + 1);
    mono_jit_cleanup(domain);
    return result;
}
