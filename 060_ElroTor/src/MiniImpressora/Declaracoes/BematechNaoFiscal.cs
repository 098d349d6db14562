using System;
using System.Runtime.InteropServices;

using RenroNex.Extensions;

namespace ElroTor.MiniImpressora.Declaracoes
{
    /// <summary>
    /// Static P/Invoke entry points into MP2032.dll for Bematech non-fiscal printers. As the
    /// comments on each entry state, every call here returns 1 on success and 0 on failure, so
    /// callers treat any value other than 1 as an error. The exceptions are Le_Status_Gaveta, which
    /// reports 08 or 58 for the drawer state, and LeituraStatusEstendido, which writes into the
    /// byte array it is given. Calls that take a string plus an int length expect the length to
    /// match the string's Length. Bematech builds its control strings and those lengths from the
    /// printer configuration. Keep each entry point name and its parameter order exactly as
    /// declared: the marshaller binds by EntryPoint and pushes arguments by position. For example,
    /// FormataTX takes sublinhado before expandido, even though its comment lists them in a
    /// different order.
    /// </summary>
    public class BematechNaoFiscal
    {
        // # Metodo para iniciar a comunicacao com a impressora
        // @param porta Porta da impressora. ex.: COM1, "COM1", USB, IP do impressora.
        // @return 1 - Caso consiga iniciar a comunicacao com a impressora.
        // @return 0 - Caso nao consiga iniciar a comunicação com a impressora.
        [DllImport("MP2032.dll", EntryPoint = "IniciaPorta")]
        public static extern int IniciaPorta(string porta);

        // # Metodo para enviar um comando/texto para a impressora.
        // @param comando Texto a ser enviado para a impressora.
        // @return 1 - Caso consiga enviar o comando para impressora.
        // @return 0 - Caso nao consiga enviar o comando para a impressora.
        [DllImport("MP2032.dll", EntryPoint = "BematechTX")]
        public static extern int BematechTX(string comando);

        // # Metodo para enviar um comando/texto para a impressora passando o tamanhho da string.
        // @param comando Texto a ser enviado para a impressora.
        // @param tComando Tamanho do texto a ser enviado para a impressora.
        // @return 1 - Caso consiga enviar o comando para impressora.
        // @return 0 - Caso nao consiga enviar o comando para a impressora.
        [DllImport("MP2032.dll", EntryPoint = "ComandoTX")]
        public static extern int ComandoTX(string comando, int tComando);

        // # Metodo para enviar dados ao buffer de transmissão sendo que um byte é 
        // # interpretado como um caracter de controle.
        // @param BufTrans comando a ser enviado para o buffer de transmissão-
        // @param tBuftrans numero de bytes a serem impressos.
        // @return 1 - Executado com sucesso.
        // @return 0 - Falha na execução
        [DllImport("MP2032.dll", EntryPoint = "CaracterGrafico")]
        public static extern int CaracterGrafico(string BufTrans, int tComando);

        // # Metodo que verifica o status da impressora, se esta pronta para escrever no papel.
        // @return 1 - Caso a impressora esteja pronta.
        // @return 0 - Caso nao esteja pronta.
        [DllImport("MP2032.dll", EntryPoint = "Le_Status")]
        public static extern int Le_Status();

        // # Metodo para autenticar o documento que esta sendo impresso.
        // @param texto Texto que sera escrito na imagem da autenticacao.
        // @param tempo Tempo de espera ate o usuario tirar o documento(default: 3).
        // @return 1 - Caso a autenticação seja concluida com sucesso
        // @return 0 - Caso o tempo se esgote e o documento nao tenha sido retirado.
        [DllImport("MP2032.dll", EntryPoint = "AutenticaDoc")]
        public static extern int AutenticaDoc(string texto, int tempo);

        // @return 1 - Documento inserido
        // @return 0 - Documento nao inserido
        [DllImport("MP2032.dll", EntryPoint = "DocumentInserted")]
        public static extern int DocumentInserted();

        // @return 1 - Porta fechada com sucesso
        // @return 0 - Falha ao fechar Porta
        [DllImport("MP2032.dll", EntryPoint = "FechaPorta")]
        public static extern int FechaPorta();

        // @return 08 - Gaveta fechada 
        // @return 58 - Gaveta aberta
        [DllImport("MP2032.dll", EntryPoint = "Le_Status_Gaveta")]
        public static extern int Le_Status_Gaveta();

        // # Método que configura o arquivo de extrato
        // @param Numero Linhas Numero de linhas para ser feita a configuraçao.
        // @return 1 - Se o método for executado com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "ConfiguraTamanhoExtrato")]
        public static extern int ConfiguraTamanhoExtrato(int NumeroLinhas);

        // # Método que habilita o arquivo de extrato estendido
        // @param Flag 0-Desativado,1-Ativado (Defeito é desativado)
        // @return 1 - Se o método for executado com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "HabilitaExtratoLongo")]
        public static extern int HabilitaExtratoLongo(int Flag);

        // # Método que habilita a verificação da impressão antes de retornar da função de impressão.
        // @param Flag 0-Desativado,1-Ativado (Defeito é desativado)
        // @return 1 - Se o método for executado com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "HabilitaEsperaImpressao")]
        public static extern int HabilitaEsperaImpressao(int Flag);

        // # Método para aguardar a impressao.
        // @return 1 - Se o método for executado com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "EsperaImpressao")]
        public static extern int EsperaImpressao();

        // # Método para informar o modelo da impressora a ser utilizada.
        // @return 1 - Se o método for executado com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "ConfiguraModeloImpressora")]
        public static extern int ConfiguraModeloImpressora(int modelo);

        // # Método para configurar a taxa que será utilizada na porta
        // @param taxa = Velocidade da porta em bps(velocidade pode variar entre 9600, 38400, 57600, 115200).
        // @return 1 - Se o método for executado com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "ConfiguraTaxaSerial")]
        public static extern int ConfiguraTaxaSerial(int taxa);

        // # Método para ligar a guilhotina na impressora.
        // @param Modo - Ligado/Desligado(0-Desligado),(1-Ligado)
        // @return 1 - Se o método for executado com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "AcionaGuilhotina")]
        public static extern int AcionaGuilhotina(int Modo);

        // # Método para formatar o texto.
        // texto: texto que será formatado e impresso na impressora.
        // TipoLetra: 0-Normal, 1-HGG, 2-HGG2.
        // italico: 0-Desativado, 1-Ativado.
        // enfatizado: 0-Desativado, 1-Ativado.
        // expandido: 0-Desativado, 1-Aumenta unidimensionalmente, 2-Aumenta bidimensionalmente, 3-Aumenta tridimensionalmente.
        // sublinhado: 0-Desativado, 1-Ativado.
        // @return 1 - Se o método for executado com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "FormataTX")]
        public static extern int FormataTX(string texto, int TipoLetra, int italico, int sublinhado, int expandido, int enfatizado);

        // # Método para habilitar o presenter em modelos que possuem.
        // @param iFlag = 0-Habilita o presenter para espera por 10 segundos por documento;
        // 1-Espera indefinidamente para que o documento seja retirado;
        // 2-Habilita retorno para aguardar remoção de documento(LerStatus retorna 1 se não houver documento presente ou documento foi removido);
        // 3-Desabilita o Presenter.
        // @return 1 - Se o método for executado com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "HabilitaPresenterRetratil")]
        public static extern int HabilitaPresenterRetratil(int iFlag);

        // # Método para programar o presenter, para aguardar a remoção do documento para fechar novamente.
        // @return 1 - Se o método for executado com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "ProgramaPresenterRetratil")]
        public static extern int ProgramaPresenterRetratil(int iTempo);

        // # Método para verificar se o documento foi retirado.
        // @return 1 - Documento retirado ou ausente
        // @return 0 - Documento presente
        [DllImport("MP2032.dll", EntryPoint = "VerificaPapelPresenter")]
        public static extern int VerificaPapelPresenter();

        // # Método para selecionar a qualidade de impressão.
        // @param iTipoQualidade = Tipo de qualidade que a impressora irá imprimir:
        // 0-Qualidade padrão normal: Interpretação normal e mais rápida do bitmap;
        // 1-Melhor qualidade: Algoritmo do bitmap é mais rígido e faz uma interpretação melhor que a opção 0;
        // 2-Qualidade rascunho: Interpretação rápida do bitmap, gera qualidade inferior que as outras opções;
        // 3- Melhor qualidade relativa É realizado um balanceamento entre qualidade e velocidade de impressão;
        // 4-Máxima qualidade: Média de 10 ciclos de impressão por linha para gerar melhor qualidade (Disponível apenas para MP20 com firmware generation 5), efetua impressão de 180dpi (8.33 bits por mm).
        // @return 1 - Se o método for executado com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "SelecionaQualidadeImpressao")]
        public static extern int SelecionaQualidadeImpressao(int iTipoQualidade);

        // # Método que permite configurar código de barras para impressão
        // @param Altura Altura do código de barras
        // @param Largura Largura do código de barras
        // @param PosicaoCaracteres Posição dos caracteres de leitura:[0-Não imprime nenhum caractere de leitura., 1-Imprime os caracteres de leitura acima do código., 2-Imprime os caracteres de leitura abaixo do código., 3-Imprime os caracteres de leitura em cima e embaixo do código.]
        // @param Fonte Fonte do texto de leitura
        // @param Margem Margem de impressão, não utilizado em impressoras térmicas.
        // @return 1 - Se a operação for efetuada com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "ConfiguraCodigoBarras")]
        public static extern int ConfiguraCodigoBarras(int Altura, int Largura, int PosicaoCaracteres, int Fonte, int Margem);

        // # Método que permite imprimir código de barras UPCA
        // @param Codigo Código de barras a ser impresso. Para este padrão, valor numérico de 12 dígitos.
        // @return 1 - Se a operação for efetuada com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "ImprimeCodigoBarrasUPCA")]
        public static extern int ImprimeCodigoBarrasUPCA(String Codigo);

        // # Método que permite imprimir código de barras UPCE
        // @param Codigo Código de barras a ser impresso. Para este padrão, valor numérico de 12 dígitos.
        // @return 1 - Se a operação for efetuada com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "ImprimeCodigoBarrasUPCE")]
        public static extern int ImprimeCodigoBarrasUPCE(String Codigo);

        // # Método que permite imprimir código de barras EAN13
        // @param Codigo Código de barras a ser impresso. Para este padrão, valor numérico de 13 dígitos.
        // @return 1 - Se a operação for efetuada com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "ImprimeCodigoBarrasEAN13")]
        public static extern int ImprimeCodigoBarrasEAN13(String Codigo);

        // # Método que permite imprimir código de barras EAN8
        // @param Codigo Código de barras a ser impresso. Para este padrão, valor numérico de 8 dígitos.
        // @return 1 - Se a operação for efetuada com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "ImprimeCodigoBarrasEAN8")]
        public static extern int ImprimeCodigoBarrasEAN8(String Codigo);

        // # Método que permite imprimir código de barras CODE39
        // @param Codigo Código de barras a ser impresso.
        // @return 1 - Se a operação for efetuada com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "ImprimeCodigoBarrasCODE39")]
        public static extern int ImprimeCodigoBarrasCODE39(String Codigo);

        // # Método que permite imprimir código de barras CODE93
        // @param Codigo Código de barras a ser impresso.
        // @return 1 - Se a operação for efetuada com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "ImprimeCodigoBarrasCODE93")]
        public static extern int ImprimeCodigoBarrasCODE93(String Codigo);

        // # Método que permite imprimir código de barras CODE128
        // @param Codigo Código de barras a ser impresso.
        // @return 1 - Se a operação for efetuada com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "ImprimeCodigoBarrasCODE128")]
        public static extern int ImprimeCodigoBarrasCODE128(String Codigo);

        // # Método que permite imprimir código de barras ITF.
        // @param Codigo Código de barras a ser impresso. Para este padrão, valor numérico de número par de dígitos.
        // @return 1 - Se a operação for efetuada com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "ImprimeCodigoBarrasITF")]
        public static extern int ImprimeCodigoBarrasITF(String Codigo);

        // # Método que permite imprimir código de barras CODABAR
        // @param Codigo Código de barras a ser impresso.
        // @return 1 - Se a operação for efetuada com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "ImprimeCodigoBarrasCODABAR")]
        public static extern int ImprimeCodigoBarrasCODABAR(String Codigo);

        // # Método que permite imprimir código de barras ISBN.
        // @param Codigo Código de barras a ser impresso.
        // @return 1 - Se a operação for efetuada com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "ImprimeCodigoBarrasISBN")]
        public static extern int ImprimeCodigoBarrasISBN(String Codigo);

        // # Método que permite imprimir código de barras MSI.
        // @param Codigo Código de barras a ser impresso.
        // @return 1 - Se a operação for efetuada com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "ImprimeCodigoBarrasMSI")]
        public static extern int ImprimeCodigoBarrasMSI(String Codigo);

        // # Método que permite imprimir código de barras PLESSEY.
        // @param Codigo Código de barras a ser impresso.
        // @return 1 - Se a operação for efetuada com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "ImprimeCodigoBarrasPLESSEY")]
        public static extern int ImprimeCodigoBarrasPLESSEY(String Codigo);

        // # Método que permite imprimir código de barras PDF417.
        // @param Codigo Código de barras a ser impresso.
        // @return 1 - Se a operação for efetuada com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "ImprimeCodigoBarrasPDF417")]
        public static extern int ImprimeCodigoBarrasPDF417(String Codigo);

        // # Método que permite imprimir código de barras QRCODE.
        // @param errorCorrectionLevel Nível de correção do QRCode [7% - Nível 0, 15% - Nível 1, 25% - Nível 2, 30% - Nível 3].
        // @param moduleSize Tamanho do módulo, pode ser de 1 a 6, dentro da área útil do papel.
        // @param codeType Modelo do QRCode (0-Modelo normal, 1-Modelo estendido).
        // @param QRCodeVersion Versão do QRCode que será utilizado(1-40).
        // @param encodingModes Forma de codificação [0-Numérico(Somente dígitos de 0 a 9), 1-Alfanumérico(Somente letras maiusculas e números), 2-Octal binário, 3-Caracteres KANJI].
        // @return 1 - Se a operação for efetuada com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "ImprimeCodigoQRCODE")]
        public static extern int ImprimeCodigoQRCODE(int errorCorrectionLevel, int moduleSize, int codeType, int QRCodeVersion, int encodingModes, String codeQr);

        // # Método que imprime o NV Bitmap utilizando o modo informado no parâmetro mode. As impressoras com saída serial/usb não precisam utilizar este método, pois com o arquivo pré-carregado na memória non-volatile é somente utilizar o método ComandoTX(“[ESC][q][n] com valor de n entre 1-255.
        // @param name Nome do arquivo a ser impresso.
        // @param mode Modo de impressão (0-passa pelo algoritmo de difusão de erro e depois imprime normal, 1-passa pelo algoritmo de difusão de erro e imprime em alta velocidade(esse modo pula as linhas para poupar memória de impressão).
        // @return 1 - Se o método for executado com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "ImprimeBitmap")]
        public static extern int ImprimeBitmap(string name, int mode);

        // # Método que imprime o bitmap com efeito de escala e angulação.
        // @param name Nome do arquivo a ser utilizado.
        // @param xScale Valor em pixeis da escala do eixo X.
        // @param yScale Valor em pixeis da escala do eixo Y.
        // @param angle Ângulo em graus de giro do bitmap, podendo ser 0º, 90º, 180º ou 270º.
        // @return 1 - Se o método for executado com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "ImprimeBmpEspecial")]
        public static extern int ImprimeBmpEspecial(string name, int xScale, int yScale, int angle);

        // # Método que configura a largura da impressão, a configuração padrão é de 48mm x 384 pontos (ESC W 384).
        // @param width Largura, 384 pontos (50mm), 288 pontos (38 mm).
        // @return 1 - Se o método for executado com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "AjustaLarguraPapel")]
        public static extern int AjustaLarguraPapel(int width);

        // # Método que muda o algoritmo que o firmware da impressora utiliza para conversão de bitmap em comandos ESC/POS para impressão. O algoritmo WORK_ORDER obtém a melhor performance para bitmaps mono chromáticos.
        // @param tipo = Algoritmo que o firmware da impressora utilizara para converter o bitmap em comandos ESC/POS para impressão:
        // 0-DEFAULT;
        // 1-WORK_ORDER; 
        // 2-THRESHOLD; 
        // 3-BURKES; Firmware 3 ou 4: DEFAULT = THRESHOLD, Firmware 1: DEFAULT = JARVIS; Firmware 2: DEFAULT = WORK_ORDER.
        // @return 1 - Se o método for executado com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "SelectDithering")]
        public static extern int SelectDithering(int tipo);

        // # Método para resetar as configurações da impressora.
        // @return 1 - Se o método for executado com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "PrinterReset")]
        public static extern int PrinterReset();

        // # Método lê o retorno do Firmware da impressora.
        // @param a String onde os dados recebidos serão armazenados.
        // @return 1 - Se o método for executado com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "LeituraStatusEstendido")]
        public static extern int LeituraStatusEstendido(byte[] a);

        // # Método para controlar a saída digital DTR (Data terminal ready). (Impressora conectada em modo USB).
        // @param flag = 1-Ativa o ponto com 0V, 2-Ativa o ponto em 5V.
        // @param modo = 0-Ativar o pino em baixo ou alto até que seja chamado o método desativar, 1-Ativar o pino um tempo em baixo ou alto e depois ser desativado automaticamente (Cerca de 50 milissegundos em baixo e depois alto).
        // @return 1 - Se o método for executado com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "IoControl")]
        public static extern int IoControl(int flag, int modo);

        // # Método que define o primeiro logo na Non-Volatile (NV) Memory da impressora.
        // @param count Número do bitmap, definido por padrão em 0.
        // @param fileNames Arquivo que será impresso da Non-Volatile (NV) Memory da impressora, valor máximo até 4096 aproximadamente.
        // @return 1 - Se o método for executado com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "DefineNVBitmap")]
        public static extern int DefineNVBitmap(int count, string[] fileNames);

        // # Método que imprime o bitmap na Non-Volatile (NV) Memory da impressora.
        // @param image 1 - Imprime bitmap 1 ("LOGOUP.BMP"), 2-Imprime bitmap 2("QR_CODE.BMP").
        // @param mode 0-Imprime normal, 1-Passa pelo algoritmo de diffusão de erro e imprime em alta velocidade(Esse modo pula as linhas para poupar memória de impressão).
        // @return 1 - Se o método for executado com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "PrintNVBitmap")]
        public static extern int PrintNVBitmap(int image, int mode);

        // # Método que define a logomarca na Non-Volatile (NV) Memory da impressora.
        // @param fileName Nome do arquivo que será impresso da Non-Volatile (NV) Memory da impressora, valor máximo até 4096 aproximadamente.
        // @return 1 - Se o método for executado com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "Define1NVBitmap")]
        public static extern int Define1NVBitmap(string fileName);

        // # Método que define a logomarca na Download (DL) Memory da impressora.
        // @param fileName Nome do arquivo que será impresso da Download (DL) Memory da impressora, limite 4096 aproximadamente.
        // @return 1 - Se o método for executado com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "DefineDLBitmap")]
        public static extern int DefineDLBitmap(string fileName);

        // # Método que imprime o bitmap na memória Download (DL) da impressora.
        // @param mode 0-Imprime normal, 1-Passa pelo algoritmo de diffusão de erro e imprime em alta velocidade (Esse modo pula as linhas para poupar memória de impressão).
        // @return 1 - Se o método for executado com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "PrintDLBitmap")]
        public static extern int PrintDLBitmap(int mode);

        // # Método que efetua atualização do Firmware da impressora caso exista uma versão mais recente do Firmware.
        // @param fileName Arquivo contendo o firmware a ser atualizado na impressora.
        // @return 1 - Se o método for executado com sucesso.
        // @return 0 - Caso contrário.
        [DllImport("MP2032.dll", EntryPoint = "AtualizaFirmware")]
        public static extern int AtualizaFirmware(string fileName);
    }
}
